' Runs validation rules 12 to 19 against the cadastral data in _cgfile, with one public ERRnn
' method per rule. Each method reads its message, suggestion and severity flag from the
' fValidariCp.validari table and reports each finding through AddError. Most rules call a private
' helper that scans the Land, Building, Parcel, Points or Address tables and returns a String
' array. Element 0 of that array is "true" or "false", and the rest identify the offending
' records, either as (land id, label) pairs or as single land ids. The caller steps through the
' array by 2 or by 1 to match that layout, so each helper and its caller must agree on the shape.
' ERR17 and ERR18 use Boolean helpers instead, and ERR17 also gets a detail text back through a
' ByRef string.
Imports GenerareCG.CGXML
Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form
    Public Sub ERR12()
        '12.Adresa unei constructii trebuie sa corespunda cu adresa terenului pe care se afla.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR12'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR12'")(0).Item("Mesaj")
        Dim strArray() As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR12'")(0).Item("Sugestie")

        'Determina daca exista adresa pentru fiecare constructie:
        strArray = validareAdresaCladire()

        ' A "false" in element 0 means at least one building has no address. After it come pairs,
        ' with the land id at odd indexes and the building label at the next index. For example,
        ' C1 on land 5 and C3 on land 7 give {"false","5","C1","7","C3"}, and the loop with j = 1,
        ' 3 reads (5, C1) and then (7, C3).
        If strArray(0) = "false" Then
            If iTipValidare = True Then
                For j As Int16 = 1 To strArray.Length - 1 Step 2
                    ' Int turns the stored land id text back into a number for
                    ' ExtractImmNamefromList. The message ends with the building label and the
                    ' name of the immovable, such as "(C1 din …)".
                    Me.AddError("Avertizare", 1, strMesaj & " (" & strArray(j + 1) & " din " & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            Else
                For j As Int16 = 1 To strArray.Length - 1 Step 2
                    Me.AddError("Eroare", 0, strMesaj & " (" & strArray(j + 1) & " din " & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flags every Building row whose ADDRESSID is null and returns the pair layout that ERR12
    ''' expects.
    ''' </summary>
    Private Function validareAdresaCladire() As String()
        Dim datRow As DataRow
        Dim strArray(0) As String

        strArray(0) = "true"

        ' With no buildings it returns {"true"} at once, which is the same result the loop would
        ' give on an empty table.
        If _cgfile.Building.Rows.Count <= 0 Then
            Return strArray
        End If

        For Each datRow In _cgfile.Building.Rows
            If IsDBNull(datRow.Item("ADDRESSID")) Then
                ' Each flagged building adds two slots: the land id goes in the second-to-last
                ' slot and "C" plus BUILDNO in the last, matching the caller's reading of j and j
                ' + 1.
                Array.Resize(strArray, strArray.Length + 1 + 1)
                strArray(0) = "false"
                strArray(strArray.Length - 1) = "C" & datRow.Item("BUILDNO")
                strArray(strArray.Length - 2) = datRow.Item("LANDID")

            End If
        Next

        Return strArray
    End Function


    Public Sub ERR13()
        '13.Un immobil definit ca teren trebuie sa aiba cel putin o parcela.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR13'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR13'")(0).Item("Mesaj")
        Dim strArray() As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR13'")(0).Item("Sugestie")

        strArray = validareExistentaParcele()

        ' The array here holds one land id per element, so the loop steps by 1 and the message
        ' names only the immovable.
        If strArray(0) = "false" Then
            If iTipValidare = True Then
                For j As Int16 = 1 To strArray.Length - 1 Step 1
                    Me.AddError("Avertizare", 1, strMesaj & " (" & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            Else
                For j As Int16 = 1 To strArray.Length - 1 Step 1
                    Me.AddError("Eroare", 0, strMesaj & " (" & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects the LANDID of each Land row that has no Parcel row with the same LANDID. An empty
    ''' Land table yields {"true"}.
    ''' </summary>
    Private Function validareExistentaParcele() As String()
        Dim datRow As DataRow
        Dim strArray(0) As String

        strArray(0) = "true"

        For Each datRow In _cgfile.Land
            ' The filter text is built by concatenating the LANDID value, so it relies on that
            ' value forming a valid numeric expression for DataTable.Select.
            If _cgfile.Parcel.Select("LANDID=" & datRow.Item("LANDID")).Length <= 0 Then
                Array.Resize(strArray, strArray.Length + 1)
                strArray(0) = "false"
                strArray(strArray.Length - 1) = datRow.Item("LANDID")
            End If
        Next

        Return strArray
    End Function

    Public Sub ERR14()
        '14.Descrierea diviziunii A6, Destinatie constructie din formularul Metadate C. trebuie sa fie completata cu unul dintre cele patru cuvinte cheie: Rezidential, Agricol, Industrie sau Comert.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR14'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR14'")(0).Item("Mesaj")
        Dim strArray() As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR14'")(0).Item("Sugestie")

        'Determina daca imobilele au Destinatia/BUILDINGDESTINATION completata
        strArray = validareDateConstructii()

        ' Uses the same pair layout as ERR12: a land id followed by a building label such as "C2".
        If strArray(0) = "false" Then
            If iTipValidare = True Then
                For j As Int16 = 1 To strArray.Length - 1 Step 2
                    Me.AddError("Avertizare", 1, strMesaj & " (" & strArray(j + 1) & " din " & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            Else
                For j As Int16 = 1 To strArray.Length - 1 Step 2
                    Me.AddError("Eroare", 0, strMesaj & " (" & strArray(j + 1) & " din " & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flags buildings whose BUILDINGDESTINATION is null.
    ''' </summary>
    Private Function validareDateConstructii() As String()
        Dim datRow As DataRow
        Dim strArray(0) As String

        strArray(0) = "true"

        For Each datRow In _cgfile.Building
            ' Only a null value is caught here, so any non-null text, including an empty string,
            ' passes this check.
            If IsDBNull(datRow.Item("BUILDINGDESTINATION")) Then
                Array.Resize(strArray, strArray.Length + 1 + 1)
                strArray(0) = "false"
                strArray(strArray.Length - 1) = "C" & datRow.Item("BUILDNO")
                strArray(strArray.Length - 2) = datRow.Item("LANDID")
            End If
        Next

        Return strArray
    End Function

    Public Sub ERR15()
        '15.Trebuie sa existe cel puțin o parcela elementar îndeplinită pentru fiecare teren.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR15'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR15'")(0).Item("Mesaj")
        Dim strArray() As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR15'")(0).Item("Sugestie")

        'Determina daca exista parcele elementare pt toate terenele
        strArray = validareParceleTeren()

        ' Each land id in the array belongs to a land whose parcel areas do not add up to the
        ' land's own measured area.
        If strArray(0) = "false" Then
            If iTipValidare = True Then
                For j As Int16 = 1 To strArray.Length - 1 Step 1
                    Me.AddError("Avertizare", 1, strMesaj & " (" & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            Else
                For j As Int16 = 1 To strArray.Length - 1 Step 1
                    Me.AddError("Eroare", 0, strMesaj & " (" & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each land outlined by at least three points, sums the MEASUREDAREA of its parcels and
    ''' compares the total with the land's MEASUREDAREA.
    ''' </summary>
    Private Function validareParceleTeren() As String()
        Dim datRow As DataRow
        Dim strArray(0) As String
        Dim dblSum As Double
        Dim datRowParcel As DataRow

        strArray(0) = "true"

        For Each datRow In _cgfile.Land
            'doar pentru terenurile pentru care conturul este compus din cel putin 3 puncte
            If Me._cgfile.Points.Select("IMMOVABLEID=" & datRow.Item("LANDID")).Length >= 3 Then
                dblSum = 0
                ' A parcel with a null MEASUREDAREA adds nothing to the sum, and a land with no
                ' parcels keeps a sum of 0.
                For Each datRowParcel In _cgfile.Parcel.Select("LANDID=" & datRow.Item("LANDID"))
                    If Not IsDBNull(datRowParcel.Item("MEASUREDAREA")) Then
                        dblSum = dblSum + datRowParcel.Item("MEASUREDAREA")
                    End If
                Next

                ' The sum passes when it lies within 1 of the land's area, bounds included. For
                ' example, a land of 100 with parcels of 60 and 40.5 (sum 100.5) passes, while
                ' parcels of 60 and 42 (sum 102) put the land id in the list.
                If Not (((dblSum <= (datRow.Item("MEASUREDAREA") + 1)) And (dblSum >= (datRow.Item("MEASUREDAREA") - 1)))) Then
                    Array.Resize(strArray, strArray.Length + 1)
                    strArray(0) = "false"
                    strArray(strArray.Length - 1) = datRow.Item("LANDID")
                End If
            End If

        Next


        Return strArray
    End Function

    Public Sub ERR16()
        '16.Suprafata construita trebuie sa fie cel mult egala cu suprafata terenului pe care este construita.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR16'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR16'")(0).Item("Mesaj")
        Dim strArray() As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR16'")(0).Item("Sugestie")

        strArray = validareConstructiiTeren()

        ' Each listed land id is a land whose buildings together measure more than the land
        ' itself.
        If strArray(0) = "false" Then
            If iTipValidare = True Then
                For j As Int16 = 1 To strArray.Length - 1 Step 1
                    Me.AddError("Avertizare", 1, strMesaj & " (" & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            Else
                For j As Int16 = 1 To strArray.Length - 1 Step 1
                    Me.AddError("Eroare", 0, strMesaj & " (" & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sums building MEASUREDAREA per land, skipping lands outlined by fewer than three points,
    ''' just as validareParceleTeren does.
    ''' </summary>
    Private Function validareConstructiiTeren() As String()
        Dim datRow As DataRow
        Dim strArray(0) As String
        Dim dblSum As Double
        Dim datRowBuilding As DataRow

        strArray(0) = "true"

        For Each datRow In _cgfile.Land
            'doar pentru terenurile pentru care conturul este compus din cel putin 3 puncte
            If Me._cgfile.Points.Select("IMMOVABLEID=" & datRow.Item("LANDID")).Length >= 3 Then
                dblSum = 0
                For Each datRowBuilding In _cgfile.Building.Select("LANDID=" & datRow.Item("LANDID"))
                    If Not IsDBNull(datRowBuilding.Item("MEASUREDAREA")) Then
                        dblSum = dblSum + datRowBuilding.Item("MEASUREDAREA")
                    End If
                Next
                ' If constructiile dau o suprafata mai mare decat suprafata terenului, se adauga teren in lista erorilor
                If dblSum > datRow.Item("MEASUREDAREA") Then
                    Array.Resize(strArray, strArray.Length + 1)
                    strArray(0) = "false"
                    strArray(strArray.Length - 1) = datRow.Item("LANDID")
                End If
            End If
        Next


        Return strArray
    End Function


    Public Sub ERR17()
        '17.In vectorul Imobile, suma ariilor imobilelor din informatiile noi trebuie sa fie cel mult egala cu suma ariilor imobilelor din informatiile vechi.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR17'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR17'")(0).Item("Mesaj")
        Dim strInfo As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR17'")(0).Item("Sugestie")
        strInfo = ""

        ' strInfo stays empty unless the check fails, in which case it carries both totals and is
        ' appended to the message.
        If validareSupNoiCuVechi(strInfo) = False Then
            If iTipValidare = True Then
                Me.AddError("Avertizare", 1, strMesaj & strInfo, strSugestie)
            Else
                Me.AddError("Eroare", 0, strMesaj & strInfo, strSugestie)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds up Land MEASUREDAREA separately for rows with ISNEW set and rows without it, skipping
    ''' null areas, then compares the two totals.
    ''' </summary>
    Private Function validareSupNoiCuVechi(ByRef info As String) As Boolean

        Dim datRow As DataRow
        Dim dblSupNoi As Double
        Dim dblSupVechi As Double
        dblSupNoi = 0
        dblSupVechi = 0

        For Each datRow In Me._cgfile.Land.Rows
            ' ISNEW is used directly as a Boolean condition, so a null value here would fail the
            ' conversion.
            If datRow.Item("ISNEW") Then
                If Not IsDBNull(datRow.Item("MEASUREDAREA")) Then
                    dblSupNoi = dblSupNoi + datRow.Item("MEASUREDAREA")
                End If
            Else
                If Not IsDBNull(datRow.Item("MEASUREDAREA")) Then
                    dblSupVechi = dblSupVechi + datRow.Item("MEASUREDAREA")
                End If
            End If
        Next

        ' Both halves test the same symmetric bound, so the check fails whenever the totals differ
        ' by more than 1, in either direction. For example, new 250.4 and old 250 pass, while new
        ' 252 and old 250 fail and set info to " (Imobile noi = 252mp; Imobile vechi = 250mp)".
        If Not (((dblSupNoi >= (dblSupVechi - 1)) And (dblSupNoi <= (dblSupVechi + 1)))) Or Not ((dblSupVechi >= (dblSupNoi - 1)) And (dblSupVechi <= (dblSupNoi + 1))) Then
            info = " (Imobile noi = " & dblSupNoi & "mp; Imobile vechi = " & dblSupVechi & "mp)"
            Return False
        Else
            Return True
        End If
    End Function


    Public Sub ERR18()
        '18.Trebuie sa existe o singura unitate administrativ teritoriala (imobilul care defineste teren cu valoarea RO la diviziunea A2.Tara/UAT).
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR18'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR18'")(0).Item("Mesaj")
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR18'")(0).Item("Sugestie")

        ' No record is named here, because validareUAT gives only a pass or fail for the whole
        ' file.
        If validareUAT() = False Then
            If iTipValidare = True Then
                Me.AddError("Avertizare", 1, strMesaj, strSugestie)
            Else
                Me.AddError("Eroare", 0, strMesaj, strSugestie)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks that every land's address has the same SIRSUP as the first land's address, and
    ''' returns False on the first null ADDRESSID or the first mismatch.
    ''' </summary>
    Private Function validareUAT() As Boolean
        Dim i32UAT As Int32
        Dim i16Counter As Int16

        ' No land, or a single land, passes without an address being checked.
        If _cgfile.Land.Rows.Count <= 1 Then
            Return True
        End If

        If IsDBNull(_cgfile.Land.Rows(0).Item("ADDRESSID")) Then
            Return False
        End If

        ' SIRSUP from the first land's address becomes the reference value. The Select must find a
        ' matching Address row, or indexing (0) throws.
        i32UAT = _cgfile.Address.Select("ADDRESSID=" & _cgfile.Land.Rows(0).Item("ADDRESSID"))(0).Item("SIRSUP")
        For i16Counter = 1 To _cgfile.Land.Rows.Count - 1
            If IsDBNull(_cgfile.Land.Rows(i16Counter).Item("ADDRESSID")) Then
                Return False
            End If

            ' Each later land is compared with the first one only, so any single differing SIRSUP
            ' ends the check with False.
            If Not (i32UAT = _cgfile.Address.Select("ADDRESSID=" & _cgfile.Land.Rows(i16Counter).Item("ADDRESSID"))(0).Item("SIRSUP")) Then
                Return False
            End If
        Next

        Return True
    End Function


    Public Sub ERR19()
        '19.Trebuia ca valoarea impozitare din vectorul CladiriParcela/Cladiri sa fie completata.
        Dim iTipValidare As Boolean = fValidariCp.validari.Select("CodValidare='ERR19'")(0).Item("TipValidare")
        Dim strMesaj As String = fValidariCp.validari.Select("CodValidare='ERR19'")(0).Item("Mesaj")
        Dim strArray() As String
        Dim strSugestie As String = fValidariCp.validari.Select("CodValidare='ERR19'")(0).Item("Sugestie")

        'Determina daca exista valoare impozitare pt parcela
        strArray = validareValoareImpozitare("parcela")

        If strArray(0) = "false" Then
            If iTipValidare = True Then
                For j As Int16 = 1 To strArray.Length - 1 Step 2
                    Me.AddError("Avertizare", 1, strMesaj & " (" & strArray(j + 1) & " din " & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            Else
                For j As Int16 = 1 To strArray.Length - 1 Step 2
                    Me.AddError("Eroare", 0, strMesaj & " (" & strArray(j + 1) & " din " & ExtractImmNamefromList(Int(strArray(j))) & ")", strSugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the pair layout for rows with a null TAXVALUE, either from Parcel or from Building
    ''' depending on strEntitate.
    ''' </summary>
    Private Function validareValoareImpozitare(ByVal strEntitate As String) As String()
        Dim strArray(0) As String

        strArray(0) = "true"

        Dim parcelaRow As DataRow
        Dim cladireRow As DataRow

        ' Any value other than "parcela" or "constructie" matches no case and returns {"true"}.
        Select Case strEntitate
            Case "parcela"
                '4. In situatia in care se intreaba si se constata ca valoarea impozitare NU A FOST COMLETATA, 
                'se va afisa in cadrul ferestrei, mesajul Valoarea impozitării pentru parcela P1 (LANDID din INFORMATII JURIDICE) nu a fost completata. 
                'Se va incerca completarea valorii impozitarii pentru toate parcelele/constructiile.
                For Each parcelaRow In Me._cgfile.Parcel
                    If IsDBNull(parcelaRow.Item("TAXVALUE")) Then
                        ' Each missing TAXVALUE adds two slots: the land id in the second-to-last
                        ' slot and "Parcela " plus NUMBER in the last.
                        Array.Resize(strArray, strArray.Length + 1 + 1)
                        strArray(0) = "false"
                        strArray(strArray.Length - 1) = "Parcela " & parcelaRow.Item("NUMBER")
                        strArray(strArray.Length - 2) = parcelaRow.Item("LANDID")
                    End If
                Next

            Case "constructie"
                '4. In situatia in care se intreaba si se constata ca valoarea impozitare NU A FOST COMLETATA, 
                'se va afisa in cadrul ferestrei, mesajul Valoarea impozitării pentru parcela P1 (LANDID din INFORMATII JURIDICE) nu a fost completata. 
                'Se va incerca completarea valorii impozitarii pentru toate parcelele/constructiile.
                For Each cladireRow In Me._cgfile.Building
                    If IsDBNull(cladireRow.Item("TAXVALUE")) Then
                        ' Building rows use the same two-slot layout, labelled "C" plus BUILDNO
                        ' like the building rules above.
                        Array.Resize(strArray, strArray.Length + 1 + 1)
                        strArray(0) = "false"
                        strArray(strArray.Length - 1) = "C" & cladireRow.Item("BUILDNO")
                        strArray(strArray.Length - 2) = cladireRow.Item("LANDID")
                    End If
                Next
        End Select


        Return strArray
    End Function

End Class
