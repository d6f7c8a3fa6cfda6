' Validation rules ERR28 to ERR35 check the tables of _cgfile and report findings. Each ErrNN
' routine first reads its configuration row from fValidariCp.Validari, matched by CodValidare: the
' TipValidare flag, the Mesaj message and the Sugestie suggestion. It then runs a private check
' and calls AddError once per finding. A True flag makes the finding an "Avertizare" at level 1;
' otherwise it is an "Eroare" at level 0. Most checks return a String array: slot 0 holds "true"
' or "false", and the later slots hold the identifiers of the offending rows, sometimes as pairs
' of land ID and building label.
Imports System.Runtime.InteropServices
Imports System.Xml.Schema
Imports Controls = System.Windows.Forms
Imports System.Data


Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs only when Building has at least one row, and lists the LANDID of every Land row whose
    ''' BUILDINGLEGALAREA is DBNull. For example, two such lands with IDs 5 and 9 give {"false",
    ''' "5", "9"}.
    ''' </summary>
    Private Function validareCladiriLegalArea() As String()
        Dim vOk(0) As String
        vOk(0) = "true"

        If _cgfile.Building.Count <> 0 Then
            For Each currentRowLand As DataRow In _cgfile.Land
                If IsDBNull(currentRowLand("BUILDINGLEGALAREA")) Then
                    ' ReDim Preserve grows the array by one slot and keeps the earlier findings,
                    ' so each new ID lands in the last slot.
                    ReDim Preserve vOk(UBound(vOk) + 1)
                    vOk(0) = "false"
                    vOk(vOk.Length - 1) = CStr(currentRowLand("LANDID"))
                End If
            Next
        End If

        Return vOk
    End Function


    Public Sub ERR28()

        ' Each Select runs its query again, and indexing (0) needs at least one Validari row with
        ' this code; otherwise it throws.
        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR28'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR28'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR28'")(0)("Sugestie"))

        errRows = validareNrApartamente()
        ' Slot 0 is the only pass/fail signal; if it is "true", nothing else in the array is read.
        If errRows(0) = "false" Then
            If mustExecute = True Then
                ' Step 2 walks the pairs written by validareNrApartamente: errRows(i) is the
                ' LANDID and errRows(i + 1) is the building label. For example, {"false", "12",
                ' "C3"} yields the message followed by "(C3 din <name of land 12>)".
                For i As Short = 1 To errRows.Length - 1 Step 2
                    AddError("Avertizare", 1, msg & " (" & errRows(i + 1) & " din " & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1 Step 2
                    AddError("Eroare", 0, msg & " (" & errRows(i + 1) & " din " & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares each building's declared IUNO with the number of IU rows that carry its BUILDINGID.
    ''' Buildings with a null IUNO are skipped. Unlike ERR34, a building declaring 2 units with no
    ''' IU rows at all is flagged here.
    ''' </summary>
    Private Function validareNrApartamente() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        For Each currentRowBuilding As DataRow In _cgfile.Building.Rows
            If IsDBNull(currentRowBuilding("IUNO")) Then Continue For
            If Not currentRowBuilding("IUNO") = _cgfile.IU.Select("BUILDINGID=" & currentRowBuilding("BUILDINGID")).Length Then
                ' Two slots are added per finding. The label goes last and the LANDID next to
                ' last, so callers read the pair as land first, then building.
                ReDim Preserve vOk(UBound(vOk) + 2)
                vOk(0) = "false"
                vOk(vOk.Length - 1) = "C" & currentRowBuilding("BUILDNO")
                vOk(vOk.Length - 2) = CStr(currentRowBuilding("LANDID"))
            End If
        Next
        Return vOk
    End Function

    'verifica daca provenienta apartamentelor este repartizata corect
    Public Sub ERR29()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR29'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR29'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR29'")(0)("Sugestie"))

        ' Findings are plain apartment numbers, appended directly to the message with no separator
        ' other than the leading space stored in each entry.
        errRows = validareProvenientaAp()
        If errRows(0) = "false" Then
            If mustExecute = True Then
                For i As Short = 1 To errRows.Length - 1
                    AddError("Avertizare", 1, msg & errRows(i), sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1
                    AddError("Eroare", 0, msg & errRows(i), sug)
                Next
            End If
        End If
    End Sub

    Private Function validareProvenientaAp() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        ' Lists every IU row whose OLDIU is DBNull. Each APNO is stored with a leading space, so
        ' APNO 4 appears in the message as " 4".
        For Each currentRowIU As DataRow In _cgfile.IU
            If IsDBNull(currentRowIU("OLDIU")) Then
                ReDim Preserve vOk(UBound(vOk) + 1)
                vOk(0) = "false"
                vOk(vOk.Length - 1) = " " & currentRowIU("APNO")
            End If
        Next
        Return vOk
    End Function

    'verifica apartenenta aceluiasi UAT intre constructii/teren
    Public Sub ERR30()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR30'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR30'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR30'")(0)("Sugestie"))

        ' Pairs are read as in ERR28, but errRows(i + 1) may hold a full explanatory sentence
        ' ending in the building label rather than just the label.
        errRows = validareUATConstUATImm()
        If errRows(0) = "false" Then
            If mustExecute = True Then
                For i As Short = 1 To errRows.Length - 1 Step 2
                    AddError("Avertizare", 1, msg & " (" & errRows(i + 1) & " din " & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1 Step 2
                    AddError("Eroare", 0, msg & " (" & errRows(i + 1) & " din " & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each land that has an ADDRESSID, checks each building on that land that also has one. It
    ''' compares the SIRSUP values of the two Address rows and records a pair (LANDID, label or
    ''' explanation) when they differ or cannot be looked up.
    ''' </summary>
    Private Function validareUATConstUATImm() As String()
        Dim vOk(0) As String
        vOk(0) = "true"

        For Each currentRowLand As DataRow In _cgfile.Land.Rows
            If CType(currentRowLand, CGXML.LandRow).IsADDRESSIDNull = True Then Continue For
            Dim currentRowBuildingArray() As DataRow = _cgfile.Building.Select("LANDID=" & currentRowLand("LANDID"))
            For i As Integer = 0 To currentRowBuildingArray.Length - 1
                Dim currentRowBuilding As DataRow = currentRowBuildingArray(i)
                If CType(currentRowBuilding, CGXML.BuildingRow).IsADDRESSIDNull = True Then Continue For
                ' Both Address lookups must succeed before SIRSUP can be compared; indexing (0) on
                ' an empty result would throw.
                If _cgfile.Address.Select("ADDRESSID=" & currentRowLand("ADDRESSID")).Length > 0 AndAlso _cgfile.Address.Select("ADDRESSID=" & currentRowBuilding("ADDRESSID")).Length > 0 Then
                    If Not _cgfile.Address.Select("ADDRESSID=" & currentRowLand("ADDRESSID"))(0)("SIRSUP") = _cgfile.Address.Select("ADDRESSID=" & currentRowBuilding("ADDRESSID"))(0)("SIRSUP") Then
                        ReDim Preserve vOk(UBound(vOk) + 2)
                        vOk(0) = "false"
                        vOk(vOk.Length - 1) = "C" & currentRowBuilding("BUILDNO")
                        vOk(vOk.Length - 2) = CStr(currentRowBuilding("LANDID"))
                    End If
                Else
                    ' A missing land address is checked first, so when both addresses are missing
                    ' only the land-side explanation is recorded for that building.
                    If _cgfile.Address.Select("ADDRESSID=" & currentRowLand("ADDRESSID")).Length = 0 Then
                        ReDim Preserve vOk(UBound(vOk) + 2)
                        vOk(0) = "false"
                        vOk(vOk.Length - 1) = "Nu se poate verifica apartenenta aceluiasi UAT deoarece nu exista corecta referinta catre adresa pentru teren. C" & currentRowBuilding("BUILDNO")
                        vOk(vOk.Length - 2) = CStr(currentRowBuilding("LANDID"))
                    ElseIf _cgfile.Address.Select("ADDRESSID=" & currentRowBuilding("ADDRESSID")).Length = 0 Then
                        ReDim Preserve vOk(UBound(vOk) + 2)
                        vOk(0) = "false"
                        vOk(vOk.Length - 1) = "Nu se poate verifica apartenenta aceluiasi UAT deoarece nu exista corecta referinta catre adresa pentru constructie. C" & currentRowBuilding("BUILDNO")
                        vOk(vOk.Length - 2) = CStr(currentRowBuilding("LANDID"))
                    End If
                End If
            Next
        Next
        Return vOk
    End Function

    'verifica faptul daca au partile comune
    Public Sub ERR31()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR31'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR31'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR31'")(0)("Sugestie"))

        ' Each finding is the label of a building that has units but no common parts.
        errRows = validarePartiComune()
        If errRows(0) = "false" Then
            If mustExecute = True Then
                For i As Short = 1 To errRows.Length - 1
                    AddError("Avertizare", 1, msg & " -" & errRows(i), sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1
                    AddError("Eroare", 0, msg & " -" & errRows(i), sug)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only buildings with at least one IU row are checked. Such a building must have at least one
    ''' BuildingCommonParts row with the same BUILDINGID, otherwise its label, such as "C2", is
    ''' recorded.
    ''' </summary>
    Private Function validarePartiComune() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        For Each currentRowBuilding As DataRow In _cgfile.Building.Rows
            If _cgfile.IU.Select("BUILDINGID=" & currentRowBuilding("BUILDINGID")).Length > 0 Then
                If Not _cgfile.BuildingCommonParts.Select("BUILDINGID=" & currentRowBuilding("BUILDINGID")).Length > 0 Then
                    ReDim Preserve vOk(UBound(vOk) + 1)
                    vOk(0) = "false"
                    vOk(vOk.Length - 1) = "C" & currentRowBuilding("BUILDNO")
                End If
            End If
        Next
        Return vOk
    End Function


    'verificarea nr. de constructii declarate in sectiunea teren comparativ cu constructiile efectiv descrise
    Public Sub ERR32()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR32'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR32'")(0)("Mesaj"))
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR32'")(0)("Sugestie"))

        ' This rule reports at most one finding, with no identifiers, because the check returns
        ' only a Boolean.
        If Not validareNrConstructii() Then
            If mustExecute = True Then
                AddError("Avertizare", 1, msg, sug)
            Else
                AddError("Eroare", 0, msg, sug)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts buildings with ISLEGAL = TRUE separately on lands where ISNEW is true (aux2) and on
    ''' the other lands (aux1). It passes only when the two totals are equal. For example, 3 and 3
    ''' passes, while 3 and 2 fails.
    ''' </summary>
    Private Function validareNrConstructii() As Boolean
        Dim aux1 As Integer = 0
        Dim aux2 As Integer = 0
        For Each currentRowLand As DataRow In _cgfile.Land.Rows
            ' CBool needs a value in ISNEW; a DBNull there cannot convert to Boolean and throws.
            If CBool(currentRowLand("ISNEW")) Then
                aux2 = aux2 + _cgfile.Building.Select("LANDID=" & currentRowLand("LANDID") & " AND ISLEGAL=TRUE").Length
            Else
                aux1 = aux1 + _cgfile.Building.Select("LANDID=" & currentRowLand("LANDID") & " AND ISLEGAL=TRUE").Length
            End If
        Next
        If Not aux1 = aux2 Then
            Return False
        Else
            Return True
        End If
    End Function


    'verificarea parcelelor de teren raportat la categoria terenului (intravilan/ extravilan)
    Public Sub ERR33()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR33'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR33'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR33'")(0)("Sugestie"))

        ' Each finding is a LANDID, turned into a display name for the message.
        errRows = validareIEParceleTeren()
        If errRows(0) = "false" Then
            If mustExecute = True Then
                For i As Short = 1 To errRows.Length - 1
                    AddError("Avertizare", 1, msg & " (" & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1
                    AddError("Eroare", 0, msg & " (" & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each land that has an address, compares the INTRAVILAN flag of its Address row with
    ''' whether any of its parcels is marked intravilan, and records the LANDID when the two
    ''' disagree.
    ''' </summary>
    Private Function validareIEParceleTeren() As String()
        Dim vOk(0) As String
        vOk(0) = "true"

        For Each currentLandRow As CGXML.LandRow In _cgfile.Land.Rows
            If Not currentLandRow.IsADDRESSIDNull Then
                Dim isLandDeclaredIntravilan As Boolean = False
                ' A land whose ADDRESSID points to no Address row is skipped, because
                ' FindByADDRESSID gives Nothing then.
                Dim landAddressRow As CGXML.AddressRow = _cgfile.Address.FindByADDRESSID(currentLandRow.ADDRESSID)
                If landAddressRow Is Nothing Then Continue For
                ' This is a typed accessor, so a DBNull INTRAVILAN on the address row throws
                ' instead of reading as False.
                Dim isLandActuallyIntravilan As Boolean = landAddressRow.INTRAVILAN

                Dim parcelRows() As DataRow = _cgfile.Parcel.Select("LANDID=" & currentLandRow.LANDID)
                For i As Integer = 0 To parcelRows.Length - 1
                    Dim parcelRow As CGXML.ParcelRow = CType(parcelRows(i), CGXML.ParcelRow)
                    ' One intravilan parcel is enough to count the land as declared intravilan.
                    ' Parcels with a null or False flag, or a land with no parcels, leave it
                    ' False. For example, an intravilan address whose parcels are all False is
                    ' flagged.
                    If Not parcelRow.IsINTRAVILANNull AndAlso parcelRow.INTRAVILAN = True Then
                        isLandDeclaredIntravilan = True
                    End If
                Next

                If isLandDeclaredIntravilan <> isLandActuallyIntravilan Then
                    ReDim Preserve vOk(UBound(vOk) + 1)
                    vOk(0) = "false"
                    vOk(vOk.Length - 1) = CStr(currentLandRow.LANDID)
                End If
            End If
        Next

        Return vOk
    End Function

    'verificarea numarului IU-urilor/constructie
    Public Sub ERR34()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR34'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR34'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR34'")(0)("Sugestie"))

        ' Each finding is a building label such as "C7", joined to the message with " - ".
        errRows = validareNrUIApartamentare()
        If errRows(0) = "false" Then
            If mustExecute = True Then
                For i As Short = 1 To errRows.Length - 1
                    AddError("Avertizare", 1, msg & " - " & errRows(i), sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1
                    AddError("Eroare", 0, msg & " - " & errRows(i), sug)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks buildings through their lands, so only buildings whose LANDID matches a Land row are
    ''' checked.
    ''' </summary>
    Private Function validareNrUIApartamentare() As String()
        Dim vOk(0) As String
        vOk(0) = "true"

        For Each currentLandRow As CGXML.LandRow In _cgfile.Land.Rows
            Dim buildingRows() As DataRow = _cgfile.Building.Select("LANDID=" & currentLandRow.LANDID)
            For i As Integer = 0 To buildingRows.Length - 1
                Dim buildingRow As CGXML.BuildingRow = CType(buildingRows(i), CGXML.BuildingRow)
                If buildingRow.IsIUNONull = False Then
                    Dim IUsFromCG As Integer = _cgfile.IU.Select("BUILDINGID=" & buildingRow.BUILDINGID).Length
                    ' A building is flagged only when it has at least one IU row and that count
                    ' differs from IUNO. For example, IUNO 4 with 3 IU rows gives "C7", but IUNO 4
                    ' with no IU rows passes here.
                    If buildingRow.IUNO <> IUsFromCG And IUsFromCG > 0 Then
                        ReDim Preserve vOk(UBound(vOk) + 1)
                        vOk(0) = "false"
                        vOk(vOk.Length - 1) = "C" & buildingRow.BUILDNO
                    End If
                End If
            Next
        Next

        Return vOk
    End Function

    'verificarea daca procentul total din suprafata legală intravilan/extravilan din secţiunea identificare 
    'echivalează cu suprafaţa legală a terenului (procent total - 100% din suprafaţa legală)
    Public Sub ERR35()

        Dim mustExecute As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR35'")(0)("TipValidare"))
        Dim msg As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR35'")(0)("Mesaj"))
        Dim errRows As String()
        Dim sug As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR35'")(0)("Sugestie"))

        ' Findings are LANDIDs, as in ERR33.
        errRows = validareProcentTotalLegalArea2()
        If errRows(0) = "false" Then
            If mustExecute = True Then
                For i As Short = 1 To errRows.Length - 1
                    ' Replace substitutes every "2" character in the message with DiferentaMinima
                    ' from the first DiferenteSuprafete row. For example, with a value of 5, the
                    ' text "de 2 mp" becomes "de 5 mp", and any other 2 in the text is changed
                    ' too.
                    AddError("Avertizare", 1, Replace(msg, "2", CStr(fValidariCp.DiferenteSuprafete(0).DiferentaMinima)) & " (" & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            Else
                For i As Short = 1 To errRows.Length - 1
                    AddError("Eroare", 0, Replace(msg, "2", CStr(fValidariCp.DiferenteSuprafete(0).DiferentaMinima)) & " (" & ExtractImmNamefromList(Int(errRows(i))) & ")", sug)
                Next
            End If
        End If
    End Sub

End Class
