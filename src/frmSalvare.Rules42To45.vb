' Implements validation rules of the save form, each driven by a row of fValidariCp.Validari keyed
' by its code (ERR42 to ERR45). That row decides whether a failure is a warning or an error and
' supplies the message and suggestion text. Each ERRnn sub calls a checking function that returns
' a string array: element 0 is "true" or "false", followed by pairs of an identifier and a detail
' text. When the flag is "false", the sub turns every pair into one AddError entry. VerifyCNP
' supports the person check by testing a 13-character code's characters, control digit and digit
' groups.
Imports GenerareCG.cgObiecte
Imports <xmlns:gml="http://www.opengis.net/gml">
Imports GenerareCG.CGXML
Imports System.Linq

Partial Public Class frmSalvare
    Inherits Form

    ''' <summary>
    ''' Checks that each building lies in the same locality as its land by comparing the SIRUTA of
    ''' the two Address rows. Lands or buildings without ADDRESSID are skipped, and a reference to a
    ''' missing Address row yields its own explanatory text. Results use the shared layout: index 0
    ''' holds the flag, then LANDID and text pairs follow.
    ''' </summary>
    Private Function validareLocalitateConstLocalitateImm() As String()
        Dim message() As String = New String(0) {}
        message(0) = "true"

        For Each dr As DataRow In _cgfile.Land.Rows
            If CType(dr, CGXML.LandRow).IsADDRESSIDNull Then
                Continue For
            End If

            Dim dra() As DataRow
            ' LANDID is concatenated into a DataTable filter expression, so it is compared as a
            ' number literal.
            dra = _cgfile.Building.Select("LANDID=" & dr("LANDID"))
            For j As Integer = 0 To dra.Length - 1
                'SE VERIFICA DACA TERENUL SI CONSTRUCTIA APARTIN LOCALITATI DIFERITE
                'verificarea localitatii constructiei
                If CType(dra(j), CGXML.BuildingRow).IsADDRESSIDNull Then
                    Continue For
                End If

                If _cgfile.Address.Select("ADDRESSID=" & dr("ADDRESSID")).Length > 0 AndAlso _
                    _cgfile.Address.Select("ADDRESSID=" & dra(j)("ADDRESSID")).Length > 0 Then

                    'daca SIRUTA pt constructie este aceeasi ca si pt terenul pe care este, continue
                    If Not (_cgfile.Address.Select("ADDRESSID=" & dr("ADDRESSID"))(0).Item("SIRUTA") = _cgfile.Address.Select("ADDRESSID=" & dra(j)("ADDRESSID"))(0).Item("SIRUTA").ToString) Then
                        ' ReDim with upper bound Length + 1 grows the array by two slots. From
                        ' length 1 it becomes length 3, with LANDID at index 1 and the text at
                        ' index 2; the next hit grows it to 5.
                        ReDim Preserve message(message.Length + 1)
                        message(0) = "false"
                        message(message.Length - 1) = "C" & dra(j)("BUILDNO")
                        message(message.Length - 2) = dra(j)("LANDID")
                    End If

                ElseIf _cgfile.Address.Select("ADDRESSID=" & dr("ADDRESSID")).Length = 0 Then
                    ReDim Preserve message(message.Length + 1)
                    message(0) = "false"
                    message(message.Length - 1) = "Nu se poate verifica apartenenta aceleiasi localitati deoarece nu exista corecta referinta catre adresa pentru teren. C" & dra(j)("BUILDNO")
                    message(message.Length - 2) = dra(j)("LANDID")

                ElseIf _cgfile.Address.Select("ADDRESSID=" & dra(j)("ADDRESSID")).Length = 0 Then
                    ReDim Preserve message(message.Length + 1)
                    message(0) = "false"
                    message(message.Length - 1) = "Nu se poate verifica apartenenta aceleiasi localitati deoarece nu exista corecta referinta catre adresa pentru constructie. C" & dra(j)("BUILDNO")
                    message(message.Length - 2) = dra(j)("LANDID")

                End If

            Next

        Next

        Return message
    End Function

    Public Sub ERR42()
        ' Select(...)(0) requires a Validari row with this code. A TipValidare of True reports
        ' failures as warnings (level 1); False reports them as errors (level 0).
        Dim validare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR42'")(0).Item("TipValidare")
        Dim mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR42'")(0).Item("Mesaj")
        Dim sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR42'")(0).Item("Sugestie")
        Dim message = validareEntitateCuCoordonate()
        If message(0) = "false" Then
            If validare = True Then
                ' Pairs start at index 1. message(i) is the LANDID, converted with Int and passed
                ' to ExtractImmNamefromList, and message(i + 1) is the building text.
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & message(i + 1) & " din " & ExtractImmNamefromList(Int(message(i))) & ")", sugestie)
                Next
            Else
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Eroare", 0, mesaj & " (" & message(i + 1) & " din " & ExtractImmNamefromList(Int(message(i))) & ")", sugestie)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Flags buildings whose coordinate presence disagrees with their land. A land has coordinates
    ''' when it has at least three Points rows for its LANDID; in that case a building with no
    ''' points is reported. Otherwise a building with three or more points is reported. Example: a
    ''' land with 2 points and a building with 2 points is not reported, but the same building with
    ''' 4 points is. Lands without buildings never appear in the result.
    ''' </summary>
    Private Function validareEntitateCuCoordonate() As String()
        Dim message() As String = New String(0) {}
        message(0) = "true" 'fisierul e ok
        Dim terenOk As Boolean

        For Each dr As CGXML.LandRow In _cgfile.Land.Rows
            ' Reset for each land so that one land's result does not carry over to the next.
            terenOk = False
            'se verifica daca terenul are coordonate
            If _cgfile.Points.Select("IMMOVABLEID=" & dr.LANDID).Length >= 3 Then
                terenOk = True
            End If

            For Each dr2 As CGXML.BuildingRow In _cgfile.Building.Select("LANDID=" & dr.LANDID)

                If terenOk Then
                    'terenul are coordonate

                    'se verifica daca constructia are puncte
                    If _cgfile.Points.Select("BUILDINGID=" & dr2.BUILDINGID).Length = 0 Then
                        'lipsesc coordonatele constructiei.
                        ReDim Preserve message(message.Length + 1)
                        message(0) = "false"
                        message(message.Length - 1) = "C" & dr2("BUILDNO")
                        message(message.Length - 2) = dr2("LANDID")
                    End If

                Else
                    'terenul nu are puncte
                    'se verifica daca constructia are puncte
                    If _cgfile.Points.Select("BUILDINGID=" & dr2.BUILDINGID).Length >= 3 Then
                        'lipsesc coordonatele terenului
                        ReDim Preserve message(message.Length + 1)
                        message(0) = "false"
                        message(message.Length - 1) = "C" & dr2("BUILDNO")
                        message(message.Length - 2) = dr2("LANDID")
                    End If

                End If
            Next


        Next

        Return message
    End Function

    Public Sub ERR43()
        Dim validare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR43'")(0).Item("TipValidare")
        Dim mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR43'")(0).Item("Mesaj")
        Dim sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR43'")(0).Item("Sugestie")
        ' Unlike ERR42, only the text of each pair is shown; the PERSONID at odd indices is not
        ' used in the output.
        Dim message = validarePersoaneCNPCUI()
        If message(0) = "false" Then
            If validare = True Then
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & message(i + 1) & ")", sugestie)
                Next
            Else
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Eroare", 0, mesaj & " (" & message(i + 1) & ")", sugestie)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reports three kinds of person. First, a person with an empty IDCODE. Second, a person whose
    ''' code is the literal "0000000000000" but whose first name is not "NEIDENTIFICAT". Third, a
    ''' physical person whose code is neither that literal nor "9999999999999" and is rejected by
    ''' VerifyCNP. Each hit adds the PERSONID and a text. Non-physical persons with a non-empty code
    ''' pass unchecked.
    ''' </summary>
    Public Function validarePersoaneCNPCUI() As String()

        Dim message() As String = New String(0) {}
        message(0) = "true"
        Dim mesaj As String
        For Each dr As CGXML.PersonRow In _cgfile.Person.Rows
            ' mesaj is cleared for each person because VerifyCNP fills it ByRef and its text goes
            ' into the report.
            mesaj = ""

            If dr.IDCODE.ToString.Length = 0 Then
                ReDim Preserve message(message.Length + 1)
                message(0) = "false"
                message(message.Length - 1) = dr.FIRSTNAME & " " & dr.LASTNAME
                message(message.Length - 2) = dr.PERSONID
            ElseIf dr.IDCODE.ToString = "0000000000000" And Not (dr.FIRSTNAME = "NEIDENTIFICAT") Then
                ReDim Preserve message(message.Length + 1)
                message(0) = "false"
                message(message.Length - 1) = "Pentru CNP-ul unei persoane '0000000000000', numele persoanei trebuie sa fie 'NEIDENTIFICAT'. (" & dr.FIRSTNAME.ToString & ")."
                message(message.Length - 2) = dr.PERSONID
            ElseIf _
                dr.ISPHYSICAL = True AndAlso Not dr.IDCODE.ToString = "9999999999999" AndAlso Not dr.IDCODE.ToString = "0000000000000" AndAlso Not VerifyCNP(dr.IDCODE.ToString, mesaj) Then
                ReDim Preserve message(message.Length + 1)
                message(0) = "false"
                message(message.Length - 1) = "CNP-ul persoanei PERSONID=" & dr.PERSONID & " nu este corect (" & mesaj & ")."
                message(message.Length - 2) = dr.PERSONID
            End If
        Next

        Return message
    End Function

    ''' <summary>
    ''' Returns True only when the trimmed value has 13 characters, all digits, a matching control
    ''' digit and in-range digit groups. mesaj collects the reasons. The result is set through the
    ''' function name, so after the digit loop every remaining check still runs and appends its
    ''' reason instead of stopping at the first failure.
    ''' </summary>
    Private Function VerifyCNP(ByVal valoarecnp As String, ByRef mesaj As String) As Boolean
        Dim cnpprelucrat As String
        Dim pozca As Integer
        Dim coeficientul(12) As String
        Dim cifraControl, ZileDN, LuniDN, AniDN As String
        Dim rezultat As Double

        Dim cnpOK As String

        VerifyCNP = True : mesaj = ""
        If Len(valoarecnp) = 0 Then
            cnpprelucrat = ""
            VerifyCNP = False
            mesaj = "CNP-ul nu a fost completat."
            Exit Function
        Else
            cnpprelucrat = valoarecnp
        End If

        cnpprelucrat = Trim(cnpprelucrat)
        If Not (Len(cnpprelucrat) = 13) Then
            mesaj = "CNP-ul trebuie sa aiba 13 cifre."
            VerifyCNP = False
        Else

            cnpOK = cnpprelucrat + ""

            ' Mid is 1-based: LuniDN takes characters 4 and 5, ZileDN characters 6 and 7, and
            ' AniDN characters 8 and 9.
            LuniDN = Mid(cnpOK, 4, 2)
            ZileDN = Mid(cnpOK, 6, 2)
            AniDN = Mid(cnpOK, 8, 2)

            pozca = 0
            Do
                ' cnpOK(pozca) is 0-based. Codes 48 to 57 are the characters '0' to '9', and any
                ' other character ends the check at once.
                If (Asc(cnpOK(pozca))) < 48 Or Asc(cnpOK(pozca)) > 57 Then
                    mesaj = " Caractere nepermise in CNP."
                    VerifyCNP = False
                    Exit Function
                End If

                coeficientul(pozca) = Mid(cnpOK, pozca + 1, 1)
                pozca = pozca + 1
            Loop Until pozca > 12

            'aici facem inmultirile si adunarile si scaderile
            rezultat = (CType(coeficientul(0), Double)) * 2 _
                       + (CType(coeficientul(1), Double)) * 7 _
                       + (CType(coeficientul(2), Double)) * 9 _
                       + (CType(coeficientul(3), Double)) * 1 _
                       + (CType(coeficientul(4), Double)) * 4 _
                       + (CType(coeficientul(5), Double)) * 6 _
                       + (CType(coeficientul(6), Double)) * 3 _
                       + (CType(coeficientul(7), Double)) * 5 _
                       + (CType(coeficientul(8), Double)) * 8 _
                       + (CType(coeficientul(9), Double)) * 2 _
                       + (CType(coeficientul(10), Double)) * 7 _
                       + (CType(coeficientul(11), Double)) * 9

            ' Subtracting Int(x / 11) * 11 keeps the remainder of the weighted sum modulo 11.
            ' Example: "1111111111111" gives 2+7+9+1+4+6+3+5+8+2+7+9 = 63, whose remainder is 8.
            ' That does not match the last digit 1, so the control check fails.
            rezultat -= Int(rezultat / 11) * 11
            ' A remainder of 10 must be matched by control digit 1. Remainders 0 to 9 must equal
            ' the 13th digit, compared as text.
            If (rezultat = 10 And ((CType(coeficientul(12), Double)) = 1)) Or (rezultat < 10 And CStr(rezultat) = coeficientul(12)) Then
                mesaj = mesaj + "CNP-ul este valid."
            Else
                mesaj = mesaj + "CNP-ul nu este valid."
                VerifyCNP = False
                mesaj = mesaj + " Cifra de control incorecta."
                VerifyCNP = False
            End If

            ' The first failing range check replaces the "valid" text with "CNP-ul nu este
            ' valid."; later failures only append their reason.
            If CType(LuniDN, Double) > 12 Or CType(LuniDN, Double) < 1 Then
                If (mesaj.Contains("CNP-ul este valid.")) Then
                    mesaj = "CNP-ul nu este valid."
                    VerifyCNP = False
                End If
                mesaj = mesaj + " Luna este incorecta."
                VerifyCNP = False
            End If

            ' Only the range 1 to 31 is checked, with no dependence on the month.
            If CType(ZileDN, Double) > 31 Or CType(ZileDN, Double) < 1 Then
                If (mesaj = "CNP-ul este valid.") Then
                    mesaj = "CNP-ul nu este valid."
                    VerifyCNP = False
                End If
                mesaj = mesaj + " Ziua este incorecta."
                VerifyCNP = False
            End If

            ' Characters 8 and 9 are rejected when they are 00, or when above 47 unless they are
            ' 51, 52 or 99 (the next test).
            If CType(AniDN, Double) < 1 Then

                If (mesaj = "CNP-ul este valid.") Then mesaj = "CNP-ul nu este valid."
                mesaj = mesaj + " Codul judetului este incorect."
                VerifyCNP = False
            End If

            If CType(AniDN, Double) > 47 Then
                If Not (CType(AniDN, Double) = 51) And Not (CType(AniDN, Double) = 52) And Not (CType(AniDN, Double) = 99) Then
                    If (mesaj = "CNP-ul este valid.") Then mesaj = "CNP-ul nu este valid."
                    mesaj = mesaj + " Codul judetului este incorect."
                    VerifyCNP = False
                End If

            End If

        End If

    End Function

    Public Sub ERR44()
        ' Same Validari lookup as ERR42, so a row with code ERR44 must exist.
        Dim validare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR44'")(0).Item("TipValidare")
        Dim mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR44'")(0).Item("Mesaj")
        Dim sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR44'")(0).Item("Sugestie")

        Dim message = validareNrUIInscrise()
        If message(0) = "false" Then
            If validare = True Then
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & message(i + 1) & ")", sugestie)
                Next
            Else
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Eroare", 0, mesaj & " (" & message(i + 1) & ")", sugestie)
                Next
            End If
        End If

    End Sub

    Public Function validareNrUIInscrise() As String()
        Dim message() As String = New String(0) {}
        message(0) = "true" 'fisierul e ok

        If _cgfile.IU.Rows.Count > 0 Then
            Dim buildingid As Integer = _cgfile.IU(0).BUILDINGID

        End If

        Return message
    End Function

    Public Sub ERR45()
        Dim validare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR45'")(0).Item("TipValidare")
        Dim mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR45'")(0).Item("Mesaj")
        Dim sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR45'")(0).Item("Sugestie")

        ' Same pattern as ERR43: when the returned flag is "false", each text at an even index
        ' becomes one warning or error, depending on TipValidare.
        Dim message = validareInscrieriProprietate()
        If message(0) = "false" Then
            If validare = True Then
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & message(i + 1) & ")", sugestie)
                Next
            Else
                For i As Int16 = 1 To message.Length - 1 Step 2
                    AddError("Eroare", 0, mesaj & " (" & message(i + 1) & ")", sugestie)
                Next
            End If
        End If

    End Sub

End Class
