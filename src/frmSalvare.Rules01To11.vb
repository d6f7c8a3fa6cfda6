' Checks a cadastral dataset held in _cgfile in two ways: by geometry through NetTopologySuite,
' and by the numbered rule checks ERR1 to ERR11. Each rule looks up its severity, message and
' suggestion in fValidariCp.Validari by its code, then reports through AddError. A TipValidare of
' True gives "Avertizare" with level 1, and False gives "Eroare" with level 0. The per-rule
' helpers return a String array whose element 0 is a "true"/"false" flag and whose remaining
' elements list the offending LANDIDs, or LANDID and building-label pairs. esteGraficValid is the
' entry point for the two geometry checks.
Imports GenerareCG.Base
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.IO
Imports NetTopologySuite
Imports System.Data.SqlClient

Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form

#Region "VALIDARI GRAFICA"

    ''' <summary>
    ''' Walks the land rows by index and checks each land polygon with CheckIntersectPolygonNTS,
    ''' then each of its buildings in BUILDNO order. A polygon is only built when it has at least 3
    ''' points. When the check returns False, the errmsg it fills is appended to the reported
    ''' message.
    ''' </summary>
    Private Function validareSelfIntersecting2() As Boolean

        ' Only ever overwritten with AddError's return value, so the result is True when nothing
        ' was reported, otherwise whatever the last AddError call returned.
        Dim valid As Boolean = True

        '>>>>> teren nou sau vechi
        For immovable As Integer = 0 To (_cgfile.Land.Rows.Count - 1)

            '>>>>> poligonul terenului

            If (_cgfile.Points.Select("IMMOVABLEID=" & _cgfile.Land(immovable).LANDID)).Length >= 3 Then

                Dim errmsg As String = ""
                ' The second argument is 0 here with a LANDID and 1 below with a BUILDINGID,
                ' matching the IMMOVABLEID and BUILDINGID point filters used for each.
                Dim land As NetTopologySuite.Geometries.Polygon = createNTSGeometryfromXML(_cgfile.Land(immovable).LANDID, 0, Nothing, False)
                If CheckIntersectPolygonNTS(land, errmsg, Nothing) = False Then

                    ' The position is shown 1-based, so row index 0 is reported as "Imobilul 1",
                    ' tagged "nou" or "vechi" from ISNEW.
                    If CType(_cgfile.Land.Rows(immovable), CGXML.LandRow).ISNEW Then
                        valid = AddError("Eroare", 0, "Imobilul " & immovable + 1 & " - nou. " & "Poligonul Teren" & errmsg, _
                                     "Corectati coordonatele pentru imobilul " & immovable + 1 & " - nou. ")
                    Else
                        valid = AddError("Eroare", 0, "Imobilul " & immovable + 1 & " - vechi. " & " Poligonul Teren" & errmsg, _
                                    "Corectati coordonatele pentru imobilul " & immovable + 1 & " - vechi. ")
                    End If

                End If
            End If


            '>>>>> poligon construcții
            Dim drBuilding() As DataRow = _cgfile.Building.Select("LANDID=" & _cgfile.Land(immovable).LANDID, "BUILDNO")
            ' This loop sits outside the land's 3-point test, so buildings are still checked when
            ' their land has too few points.
            For bui As Integer = 0 To drBuilding.Length - 1

                ' Buildings under 3 points are skipped here; ERR8 and ERR10 report those.
                If (_cgfile.Points.Select("BUILDINGID=" & drBuilding(bui)("BUILDINGID"))).Length >= 3 Then

                    Dim errmsg2 As String = ""
                    Dim building As NetTopologySuite.Geometries.Polygon = createNTSGeometryfromXML(drBuilding(bui)("BUILDINGID"), 1, Nothing, False)
                    If CheckIntersectPolygonNTS(building, errmsg2, Nothing) = False Then

                        ' New or old is taken from the owning land row, not from the building.
                        If CType(_cgfile.Land.Rows(immovable), CGXML.LandRow).ISNEW Then
                            valid = AddError("Eroare", 0, "Imobilul " & immovable + 1 & " - nou. " & "Poligonul constructiei C" & drBuilding(bui)("BUILDNO").ToString & errmsg2, _
                                         "Corectati coordonatele constructiei.")
                        Else
                            valid = AddError("Eroare", 0, "Imobilul " & immovable + 1 & " - vechi. " & "Poligonul constructiei C" & drBuilding(bui)("BUILDNO").ToString & errmsg2, _
                                         "Corectati coordonatele constructiei.")
                        End If

                    End If
                End If

            Next
        Next immovable

        Return valid

    End Function

    ''' <summary>
    ''' For each land with at least 3 points, every vertex of each building on that land is located
    ''' against the land polygon. Each vertex found in the exterior produces its own error, so a
    ''' 4-point building lying wholly outside gives 4 messages.
    ''' </summary>
    Private Function validareBuildingOutsideLand2() As Boolean

        Dim valid As Boolean = True

        '>>>>> pentru imobilul caruia ii apartine cladirea
        For immovable As Integer = 0 To (_cgfile.Land.Count - 1)
            Dim _land As CGXML.LandRow = _cgfile.Land(immovable)
            ' When the land has fewer than 3 points, none of its buildings are tested.
            If (_cgfile.Points.Select("IMMOVABLEID=" & _land.LANDID)).Length >= 3 Then

                Dim land As NetTopologySuite.Geometries.Polygon = createNTSGeometryfromXML(_land.LANDID, 0, Nothing, False)
                Dim dr() As DataRow = _cgfile.Building.Select("LANDID=" & _land.LANDID)
                For Each _building As CGXML.BuildingRow In dr

                    '>>>>> daca are minim 3 puncte de descriere
                    If (_cgfile.Points.Select("BUILDINGID=" & _building.BUILDINGID)).Length >= 3 Then

                        For Each _point As CGXML.PointsRow In _cgfile.Points.Select("BUILDINGID=" & _building.BUILDINGID)
                            Dim pointLocationA As New NetTopologySuite.Algorithm.PointLocator
                            ' Coordinates are rounded to coorddecimals before locating. For
                            ' example, with 2 decimals X 100.456 becomes 100.46. Math.Round
                            ' defaults to round-half-to-even.
                            Dim pointlocationTypeA = pointLocationA.Locate(New GeoAPI.Geometries.Coordinate(Math.Round(_point.X, coorddecimals), Math.Round(_point.Y, coorddecimals)), land)
                            ' Only Exterior is reported; a vertex lying exactly on the land
                            ' boundary passes.
                            If pointlocationTypeA = GeoAPI.Geometries.Location.Exterior Then
                                If _land.ISNEW Then
                                    valid = AddError("Eroare", 0, "Imobilul " & immovable + 1 & " - nou. " & "Constructia C" & _building.BUILDNO & " nu se afla in interiorul terenului. " &
                                                        "Verificati/Modificati coordonatele punctului " & _point.NO & " al cladirii.",
                                                        "Verificati coordonatele punctului " & _point.NO & " al cladirii.")
                                Else
                                    valid = AddError("Eroare", 0, "Imobilul " & immovable + 1 & " - vechi. " & "Constructia C" & _building.BUILDNO & " nu se afla in interiorul terenului. " &
                                                        "Verificati/Modificati coordonatele punctului " & _point.NO & " al cladirii.",
                                                        "Verificati coordonatele punctului " & _point.NO & " al cladirii.")
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return valid
    End Function

    ''' <summary>
    ''' Both checks always run, so errors from the second are collected even when the first fails.
    ''' The result is False if either returns False.
    ''' </summary>
    Public Function esteGraficValid() As Boolean
        Dim valid As Boolean = True
        If validareSelfIntersecting2() = False Then valid = False
        If validareBuildingOutsideLand2() = False Then valid = False

        Return valid
    End Function
#End Region


    '<--Deduceri numar inregistrari imobiliare-->
    '  Generare eroare sau avertisment - In CP nu exista imobile
    Public Sub ERR1()
        ' Expects a Validari row for the code; Select(...)(0) throws when none exists. TipValidare
        ' True means the rule only warns.
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR1'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR1'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR1'")(0)("Sugestie")

        ' Count is never negative, so this fires only for an empty Land table.
        If _cgfile.Land.Rows.Count <= 0 Then
            If err = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If

    End Sub

    '  Generare eroare sau avertisment - Pt. CP nu exista persoane
    Public Sub ERR2()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR2'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR2'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR2'")(0)("Sugestie")

        If _cgfile.Person.Rows.Count = 0 Then
            If err = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If

    End Sub

    '  Generare eroare sau avertisment - Pt. CP nu exista Acte premergatoare inregistrarii
    Public Sub ERR3()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR3'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR3'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR3'")(0)("Sugestie")

        If _cgfile.Deed.Rows.Count = 0 Then
            If err = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If

    End Sub

    '  Generare eroare sau avertisment - In CP sunt mai putin de doua imobile noi
    Public Sub ERR4()

        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR4'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR4'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR4'")(0)("Sugestie")

        ' Counts land rows whose ISNEW casts to True; a DBNull ISNEW would make the cast throw.
        Dim c As Int16 = 0
        For Each drLand As DataRow In _cgfile.Land
            If CType(drLand("ISNEW"), Boolean) = True Then
                c += 1
            End If
        Next
        ' For example, one new land gives c = 1, which is reported, and zero new lands is reported
        ' too.
        If c < 2 Then
            If err = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If

    End Sub

    '  Generare eroare sau avertisment - In CP sunt mai putin de doua imobile vechi
    Public Sub ERR5()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR5'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR5'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR5'")(0)("Sugestie")

        Dim c As Int16 = 0
        For Each drLand As DataRow In _cgfile.Land
            ' Any row whose ISNEW is False counts as old.
            If Not drLand("ISNEW") Then
                c += 1
            End If
        Next
        If c < 2 Then
            If err = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If

    End Sub

    '  Generare eroare sau avertisment - In CP trebuie sa existe cel putin o I.U.
    Public Sub ERR6()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR6'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR6'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR6'")(0)("Sugestie")

        If _cgfile.IU.Rows.Count = 0 Then
            If err = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reports one message per new land with at most 2 points, naming it via ExtractImmNamefromList
    ''' on its LANDID.
    ''' </summary>
    Public Sub ERR7()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR7'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR7'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR7'")(0)("Sugestie")

        ' returneaza prin array-ul coord imobilele noi cu mai putin de 3 puncte
        Dim coord() As String = validareCoordonateImobil(True)
        ' Element 0 is the flag; entries from index 1 on are LANDIDs.
        If coord(0) = "false" Then
            If err = True Then
                For im As Int16 = 1 To coord.Length - 1
                    AddError("Avertizare", 1, msg & " (" & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            Else
                For im As Int16 = 1 To coord.Length - 1
                    AddError("Eroare", 0, msg & " (" & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            End If
        End If

    End Sub

    '<--Imobilele (noi sau vechi) trebuie sa aiba minim 3 puncte in descriere-->
    Private Function validareCoordonateImobil(ByVal booNou As Boolean) As String()
        ' Starts as {"true"} and grows by one slot per failing land. For example, new lands 5 (2
        ' points) and 7 (0 points) give {"false","5","7"}.
        Dim coord(0) As String
        coord(0) = "true"
        For Each dr As DataRow In _cgfile.Land.Rows
            ' And evaluates both sides, so the Points query runs for every land row. A limit of 2
            ' or fewer matches the 3-point minimum used by the geometry checks.
            If dr("ISNEW") = booNou And _cgfile.Points.Select("IMMOVABLEID=" & dr("LANDID")).Length <= 2 Then
                ' The new upper bound equals the old length, so the array gains exactly one slot,
                ' which the next lines fill.
                ReDim Preserve coord(coord.Length)
                coord(0) = "false"
                coord(coord.Length - 1) = dr("LANDID")
            End If
        Next
        Return coord
    End Function

    ''' <summary>
    ''' Same as ERR7 but for buildings on new lands, read from the array two elements at a time.
    ''' </summary>
    Public Sub ERR8()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR8'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR8'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR8'")(0)("Sugestie")

        ' returneaza prin array-ul coord perechi imobil - constructie noua cu mai putin de 3 puncte
        Dim coord() As String = validareCoordonateCladire(True)
        If coord(0) = "false" Then
            If err = True Then
                ' im indexes the LANDID and im + 1 its building label. For example,
                ' {"false","5","C1","5","C3"} yields "(C1 din …)" and "(C3 din …)" for land 5.
                For im As Int16 = 1 To coord.Length - 1 Step 2
                    AddError("Avertizare", 1, msg & " (" & coord(im + 1) & " din " & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            Else
                For im As Int16 = 1 To coord.Length - 1 Step 2
                    AddError("Eroare", 0, msg & " (" & coord(im + 1) & " din " & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            End If
        End If

    End Sub

    '<--Constructiile (noi sau vechi) trebuie sa aiba minim 3 puncte in descriere-->
    Private Function validareCoordonateCladire(ByVal booNou As Boolean) As String()
        ' Layout is the flag followed by LANDID and "C"+BUILDNO pairs.
        Dim coord(0) As String
        coord(0) = "true"
        ' verificam daca exista C
        If _cgfile.Building.Rows.Count <= 0 Then
            ' With no buildings at all, the result is just {"true"} and callers report nothing.
            Return coord
        Else
            ' Concatenating a Boolean gives "ISNEW=True" or "ISNEW=False", which the DataTable
            ' filter syntax reads as a Boolean literal.
            Dim dr2() As DataRow = _cgfile.Land.Select("ISNEW=" & booNou)
            For Each dr As DataRow In dr2
                Dim b() As DataRow = _cgfile.Building.Select("LANDID=" & dr("LANDID"))
                For Each bui As DataRow In b
                    ' Less than 3 is the same threshold as 2 or fewer in validareCoordonateImobil.
                    If _cgfile.Points.Select("BUILDINGID=" & bui("BUILDINGID")).Length < 3 Then
                        ' The new upper bound is the old length plus 1, so two slots are added.
                        ' For example, length 1 becomes length 3, with slots 1 and 2 filled below.
                        ReDim Preserve coord(coord.Length + 1)
                        coord(0) = "false"
                        ' Equal to dr("LANDID"), because b was filtered on that land.
                        coord(coord.Length - 2) = bui("LANDID")
                        coord(coord.Length - 1) = "C" & bui("BUILDNO")
                    End If
                Next
            Next
        End If
        Return coord
    End Function

    ''' <summary>
    ''' Same as ERR7 but for old lands with at most 2 points.
    ''' </summary>
    Public Sub ERR9()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR9'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR9'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR9'")(0)("Sugestie")

        ' returneaza prin array-ul coord imobilele vechi cu mai putin de 3 puncte
        Dim coord() As String = validareCoordonateImobil(False)
        If coord(0) = "false" Then
            If err = True Then
                For im As Int16 = 1 To coord.Length - 1
                    AddError("Avertizare", 1, msg & " (" & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            Else
                For im As Int16 = 1 To coord.Length - 1
                    AddError("Eroare", 0, msg & " (" & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same as ERR8 but for buildings on old lands.
    ''' </summary>
    Public Sub ERR10()
        '<-- verifica daca cladirea existenta are date in planul cadastral
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR10'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR10'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR10'")(0)("Sugestie")

        ' returneaza prin array-ul coord perechi imobil - constructie veche cu mai putin de 3 puncte
        Dim coord() As String = validareCoordonateCladire(False)
        If coord(0) = "false" Then
            If err = True Then
                For im As Int16 = 1 To coord.Length - 1 Step 2
                    AddError("Avertizare", 1, msg & " (" & coord(im + 1) & " din " & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            Else
                For im As Int16 = 1 To coord.Length - 1 Step 2
                    AddError("Eroare", 0, msg & " (" & coord(im + 1) & " din " & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports each land, new or old, that has no address link.
    ''' </summary>
    Public Sub ERR11()
        Dim err As Boolean = fValidariCp.Validari.Select("CodValidare='ERR11'")(0)("TipValidare")
        Dim msg As String = fValidariCp.Validari.Select("CodValidare='ERR11'")(0)("Mesaj")
        Dim sug As String = fValidariCp.Validari.Select("CodValidare='ERR11'")(0)("Sugestie")

        ' returneaza prin array-ul coord imobilele fara adresa
        Dim coord() As String = validareAdresaTeren()
        If coord(0) = "false" Then
            If err = True Then
                For im As Int16 = 1 To coord.Length - 1
                    AddError("Avertizare", 1, msg & " (" & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            Else
                For im As Int16 = 1 To coord.Length - 1
                    AddError("Eroare", 0, msg & " (" & ExtractImmNamefromList(Int(coord(im))) & ")", sug)
                Next
            End If
        End If

    End Sub

    '<--Fiecare teren trebuie sa aiba adresa-->
    Private Function validareAdresaTeren() As String()
        ' Same flag-plus-LANDID layout as validareCoordonateImobil.
        Dim coord(0) As String
        coord(0) = "true"
        For Each dr As DataRow In _cgfile.Land.Rows
            ' Only a DBNull ADDRESSID counts as missing; any non-null value passes without looking
            ' up an address row.
            If IsDBNull(dr("ADDRESSID")) Then
                ReDim Preserve coord(coord.Length)
                coord(0) = "false"
                coord(coord.Length - 1) = dr("LANDID")
            End If
        Next
        Return coord
    End Function

End Class
