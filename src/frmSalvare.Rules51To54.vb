' Holds a group of data-consistency checks that the save form runs over the loaded cadastral data
' set: registration fields (validareTipInscrieri) and rules ERR51–ERR54. Each ERR sub looks up its
' rule row by code in fValidariCp.Validari to get severity, message and suggestion. It then calls
' a private check function and passes any findings to AddError. Every check returns the same
' shape: a single "true" when nothing is found, otherwise the three elements "false", "" and the
' accumulated text. The checks only read _cgfile, CGFILE and _nomenclator; results leave this code
' only through AddError or the returned array.
Partial Public Class frmSalvare
    Inherits Form
#Region "Validari"




    ''' <summary>
    ''' Checks every registration row and returns the shared result shape, where the text holds one
    ''' block per faulty registration. Findings for one registration are built in msg, which may get
    ''' a prefix naming the affected object and deed, and then msg is appended to strMesaj.
    ''' </summary>
    Public Function validareTipInscrieri() As String()

        Dim arrResult(0) As String
        arrResult(0) = "true"
        Dim strMesaj As String = ""
        For Each rinscriere As GenerareCG.CGXML.RegistrationRow In Me._cgfile.Registration.Rows
            Dim msg As String = ""

            ' The type code decides which fields are required. PROVISIONALENTRY, INTAB and
            ' POSESION_REGISTATION run the same right-type checks, and NOTATION only needs note
            ' text. Any other code is reported as missing or unknown.
            Dim type As String = rinscriere.REGISTRATIONTYPE.ToString()
            Select Case type
                    Case "PROVISIONALENTRY"
                        If rinscriere.IsRIGHTTYPENull OrElse rinscriere.RIGHTTYPE.ToString.Trim = "" Then
                            msg += "-Exista inscriere de tip 'inscriere provizorie' care nu are completat 'tipul de drept'." & ControlChars.CrLf
                        Else
                            ' The right type is looked up by RIGHTNAME in the RightType
                            ' nomenclator table. Only the first matching row's REQUIRES_TITLE,
                            ' REQUIRES_QUOTA and REQUIRES_AMOUNT flags are read, and a flag counts
                            ' as set only when its text is exactly "1".
                            Dim filtruRCC As DataRow() = _nomenclator.Tables("RightType").Select("RIGHTNAME='" & rinscriere.RIGHTTYPE.ToString & "'")
                            If filtruRCC.Length = 0 Then
                                msg += "-Codul 'tipului de drept' completat nu exista in dictionar." & ControlChars.CrLf
                            Else
                                If filtruRCC(0).Item("REQUIRES_TITLE").ToString = "1" Then
                                    If rinscriere.IsTITLENull OrElse rinscriere.TITLE.ToString = "" Then
                                        msg += "-'Modul de dobandire' nu a fost completat." & ControlChars.CrLf
                                    End If
                                End If
                                If filtruRCC(0).Item("REQUIRES_QUOTA").ToString = "1" Then
                                    ' QUOTATYPE is checked only once ACTUALQUOTA is filled, so a
                                    ' missing quota yields one line rather than two.
                                    If rinscriere.IsACTUALQUOTANull OrElse rinscriere.ACTUALQUOTA.ToString = "" Then
                                        msg += "-'Cota actuala' nu a fost completata." & ControlChars.CrLf
                                    Else
                                        If rinscriere.IsQUOTATYPENull OrElse rinscriere.QUOTATYPE.ToString = "" Then
                                            msg += "-'Tipul de cota' nu a fost completat." & ControlChars.CrLf
                                        End If
                                    End If
                                End If
                                If filtruRCC(0).Item("REQUIRES_AMOUNT").ToString = "1" Then
                                    ' Same pairing for value: VALUECURRENCY is checked only when
                                    ' VALUEAMOUNT is present.
                                    If rinscriere.IsVALUEAMOUNTNull OrElse rinscriere.VALUEAMOUNT.ToString = "" Then
                                        msg += "-'Valoare' nu a fost completata." & ControlChars.CrLf
                                    Else
                                        If rinscriere.IsVALUECURRENCYNull OrElse rinscriere.VALUECURRENCY.ToString = "" Then
                                            msg += "-'Tip moneda valoare' nu a fost completat." & ControlChars.CrLf
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Case "INTAB"
                        If rinscriere.IsRIGHTTYPENull OrElse rinscriere.RIGHTTYPE.ToString.Trim = "" Then
                            msg += "-Exista inscriere de tip 'intabulare' care nu are completat 'tipul de drept'." & ControlChars.CrLf
                        Else
                            ' This block repeats the provisional-entry checks line for line, and
                            ' so does the possession branch below. A change to the required-field
                            ' rules has to be made in all three branches to keep the types
                            ' consistent.
                            Dim filtruRCC As DataRow() = _nomenclator.Tables("RightType").Select("RIGHTNAME='" & rinscriere.RIGHTTYPE.ToString & "'")
                            If filtruRCC.Length = 0 Then
                                msg += "-Codul 'tipului de drept' completat nu exista in dictionar." & ControlChars.CrLf
                            Else
                                If filtruRCC(0).Item("REQUIRES_TITLE").ToString = "1" Then
                                    If rinscriere.IsTITLENull OrElse rinscriere.TITLE.ToString = "" Then
                                        msg += "-'Modul de dobandire' nu a fost completat." & ControlChars.CrLf
                                    End If
                                End If
                                If filtruRCC(0).Item("REQUIRES_QUOTA").ToString = "1" Then
                                    If rinscriere.IsACTUALQUOTANull OrElse rinscriere.ACTUALQUOTA.ToString = "" Then
                                        msg += "-'Cota actuala' nu a fost completata." & ControlChars.CrLf
                                    Else
                                        If rinscriere.IsQUOTATYPENull OrElse rinscriere.QUOTATYPE.ToString = "" Then
                                            msg += "-'Tipul de cota' nu a fost completat." & ControlChars.CrLf
                                        End If
                                    End If
                                End If
                                If filtruRCC(0).Item("REQUIRES_AMOUNT").ToString = "1" Then
                                    If rinscriere.IsVALUEAMOUNTNull OrElse rinscriere.VALUEAMOUNT.ToString = "" Then
                                        msg += "-'Valoare' nu a fost completata." & ControlChars.CrLf
                                    Else
                                        If rinscriere.IsVALUECURRENCYNull OrElse rinscriere.VALUECURRENCY.ToString = "" Then
                                            msg += "-'Tip moneda valoare' nu a fost completat." & ControlChars.CrLf
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Case "NOTATION"
                        ' Unlike the other types, a notation needs no right type; only non-blank
                        ' NOTES text is required.
                        If rinscriere.IsNOTESNull OrElse rinscriere.NOTES.ToString.Trim = "" Then
                            msg += "-Exista inscriere de tip 'notare' care nu are completat 'text nota'." & ControlChars.CrLf
                        End If

                    Case "POSESION_REGISTATION"
                        If rinscriere.IsRIGHTTYPENull OrElse rinscriere.RIGHTTYPE.ToString.Trim = "" Then
                            msg += "-Exista inscriere de tip 'inscriere posesie' care nu are completat 'tipul de drept'." & ControlChars.CrLf
                        Else
                            Dim filtruRCC As DataRow() = _nomenclator.Tables("RightType").Select("RIGHTNAME='" & rinscriere.RIGHTTYPE.ToString & "'")
                            If filtruRCC.Length = 0 Then
                                msg += "-Codul 'tipului de drept' completat nu exista in dictionar." & ControlChars.CrLf
                            Else
                                If filtruRCC(0).Item("REQUIRES_TITLE").ToString = "1" Then
                                    If rinscriere.IsTITLENull OrElse rinscriere.TITLE.ToString = "" Then
                                        msg += "-'Modul de dobandire' nu a fost completat." & ControlChars.CrLf
                                    End If
                                End If
                                If filtruRCC(0).Item("REQUIRES_QUOTA").ToString = "1" Then
                                    If rinscriere.IsACTUALQUOTANull OrElse rinscriere.ACTUALQUOTA.ToString = "" Then
                                        msg += "-'Cota actuala' nu a fost completata." & ControlChars.CrLf
                                    Else
                                        If rinscriere.IsQUOTATYPENull OrElse rinscriere.QUOTATYPE.ToString = "" Then
                                            msg += "-'Tipul de cota' nu a fost completat." & ControlChars.CrLf
                                        End If
                                    End If
                                End If
                                If filtruRCC(0).Item("REQUIRES_AMOUNT").ToString = "1" Then
                                    If rinscriere.IsVALUEAMOUNTNull OrElse rinscriere.VALUEAMOUNT.ToString = "" Then
                                        msg += "-'Valoare' nu a fost completata." & ControlChars.CrLf
                                    Else
                                        If rinscriere.IsVALUECURRENCYNull OrElse rinscriere.VALUECURRENCY.ToString = "" Then
                                            msg += "-'Tip moneda valoare' nu a fost completat." & ControlChars.CrLf
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Case Else
                        ' An empty type code gets its own message. Any other code that matches no
                        ' Case, including a misspelled one, is reported as absent from the
                        ' dictionary.
                        If type = "" Then
                            msg += "-'Tip inscriere' nu a fost completat." & ControlChars.CrLf
                        Else
                            msg += "-Codul 'Tip inscriere' completat nu exista in dictionar." & ControlChars.CrLf
                        End If
            End Select
            ' verificare legatura RegistrationXEntity
            If msg <> "" And CGFILE.RegistrationXEntity.Select("REGISTRATIONID=" & rinscriere.REGISTRATIONID).Length > 0 Then
                Dim li As CGXML.RegistrationXEntityRow = CGFILE.RegistrationXEntity.Select("REGISTRATIONID=" & _
                    rinscriere.REGISTRATIONID)(0)
                ' Each filled link column wraps msg in a new prefix naming the land, building or
                ' individual unit, plus the deed's number and date formatted dd.MM.yyyy. If one
                ' link row carries more than one of these IDs, the prefixes stack, with the last
                ' one applied ending up in front.
                If Not li.IsLANDIDNull AndAlso li.LANDID.ToString <> "" Then
                    msg = "Inscrierea pentru teren in baza actului nr. " & _
                    CGFILE.Deed.FindByDEEDID(rinscriere.DEEDID).DEEDNUMBER & " din data de " & _
                    CGFILE.Deed.FindByDEEDID(rinscriere.DEEDID).DEEDDATE.ToString("dd.MM.yyyy") & _
                    " contine urmatoarele erori:" & msg
                End If
                If Not li.IsBUILDINGIDNull AndAlso li.BUILDINGID.ToString <> "" Then
                    ' The building is named by "C" plus BUILDNO; for example, BUILDNO 3 gives
                    ' "constructia C3".
                    msg = "Inscrierea pentru constructia C" & _
                    CGFILE.Building.FindByBUILDINGID(li.BUILDINGID).BUILDNO & _
                    " in baza actului nr. " & _
                    CGFILE.Deed.FindByDEEDID(rinscriere.DEEDID).DEEDNUMBER & " din data de " & _
                    CGFILE.Deed.FindByDEEDID(rinscriere.DEEDID).DEEDDATE.ToString("dd.MM.yyyy") & _
                    " contine urmatoarele erori:" & msg
                End If
                If Not li.IsIUIDNull AndAlso li.IUID.ToString <> "" Then
                    msg = "Inscrierea pentru unitatea individual avand identificatorul" & _
                    CGFILE.IU.FindByIUID(li.IUID).IDENTIFIER & " in baza actului nr. " & _
                    CGFILE.Deed.FindByDEEDID(rinscriere.DEEDID).DEEDNUMBER & " din data de " & _
                    CGFILE.Deed.FindByDEEDID(rinscriere.DEEDID).DEEDDATE.ToString("dd.MM.yyyy") & _
                    " contine urmatoarele erori:" & msg
                End If
            End If
            ' Registrations without findings add nothing, so strMesaj stays empty only when every
            ' row passed.
            If msg <> "" Then
                strMesaj += msg
            End If
        Next
        If strMesaj <> "" Then
            ' arrResult starts with one element, so this raises its upper bound to 2. Element 0
            ' becomes "false", element 1 stays "", and element 2 receives the text that the ERR
            ' subs read.
            ReDim Preserve arrResult(arrResult.Length + 1)
            arrResult(0) = "false"
            arrResult(arrResult.Length - 1) = strMesaj
            arrResult(arrResult.Length - 2) = ""
        End If
        Return arrResult
    End Function
    Public Sub ERR51()
        ' Reads the ERR51 rule row from fValidariCp.Validari; index 0 is taken directly, so the
        ' rule must exist there. TipValidare True produces a warning entry ("Avertizare", 1), and
        ' False an error entry ("Eroare", 0).
        Dim invalieaza As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR51'")(0)("TipValidare"))
        Dim mesaj As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR51'")(0)("Mesaj"))
        Dim arr() As String
        Dim sugestie As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR51'")(0)("Sugestie"))
        arr = validareUnicitateCNP()
        If arr(0) = "false" Then
            Select Case invalieaza
                Case True
                    ' With the three-element result, this loop runs once with j = 1 and shows
                    ' arr(2), the whole accumulated text, in parentheses after the rule message.
                    ' The same holds in ERR52–ERR54.
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Avertizare", 1, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
                Case False
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Eroare", 0, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Reports persons whose IDCODE is also used by another row with both a different first name
    ''' and a different last name. It returns the same result shape as the other checks.
    ''' </summary>
    Private Function validareUnicitateCNP() As String()
        Dim arrResult(0) As String
        arrResult(0) = "true"
        Dim strMesaj As String = ""
        For Each rFirsta As GenerareCG.CGXML.PersonRow In Me._cgfile.Person.Rows
            ' Rows whose IDCODE is empty or equals either of these two 13-digit values are
            ' skipped, so they are never reported or matched from their own side.
            If rFirsta.IDCODE <> "9999999999999" And rFirsta.IDCODE <> "0000000000000" And rFirsta.IDCODE <> "" Then
                ' A person is reported only when another row shares its IDCODE and
                ' differs from it in both first and last name. Rows that differ in only one name
                ' part are not counted.
                If Me._cgfile.Person.Select("IDCODE = '" & rFirsta.IDCODE & "' AND FIRSTNAME<>'" & rFirsta.FIRSTNAME.ToString & "' AND LASTNAME<>'" & rFirsta.LASTNAME.ToString & "'").Length > 0 Then
                        ' Both rows of a conflicting pair are reported, since each finds the
                        ' other. For example, Ion Pop and Ana Mihai sharing one IDCODE give two
                        ' "Persoana ..." entries, and a third such row would add a third entry.
                        strMesaj += "Persoana " & rFirsta.FIRSTNAME & " " & _
                            rFirsta.LASTNAME & " CNP/CUI:" & rFirsta.IDCODE & ". "
                End If
            End If
        Next
        If strMesaj <> "" Then
            ReDim Preserve arrResult(arrResult.Length + 1)
            arrResult(0) = "false"
            arrResult(arrResult.Length - 1) = strMesaj
            arrResult(arrResult.Length - 2) = ""
        End If
        Return arrResult

    End Function
    ''' <summary>
    ''' Same structure as ERR51, driven by the ERR52 rule row and the parcel-number check.
    ''' </summary>
    Public Sub ERR52()
        Dim invalieaza As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR52'")(0)("TipValidare"))
        Dim mesaj As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR52'")(0)("Mesaj"))
        Dim arr() As String
        Dim sugestie As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR52'")(0)("Sugestie"))
        arr = validareNrParcele()
        If arr(0) = "false" Then
            Select Case invalieaza
                Case True
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Avertizare", 1, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
                Case False
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Eroare", 0, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Walks every parcel (the empty filter selects all rows) sorted by CADGENNO, so messages
    ''' appear in that order. A parcel passes only when CADGENNO is filled and equals NUMBER
    ''' exactly.
    ''' </summary>
    Private Function validareNrParcele() As String()
        Dim arrResult(0) As String
        arrResult(0) = "true"
        Dim strMesaj As String = ""
        Dim contor As Integer = 1
        For Each rp As CGXML.ParcelRow In _cgfile.Parcel.Select("", "CADGENNO")
            If rp.IsCADGENNONull OrElse rp.CADGENNO = "" Then
                ' Messages are joined with nothing but their closing period, forming one string
                ' that AddError receives as a single entry.
                strMesaj &= "Nu este completat numarul CADGENNO al parcelei (PARCELID=" & rp.PARCELID & ")."
            ElseIf rp.NUMBER <> rp.CADGENNO Then
                strMesaj &= "Numarul completat CADGENNO este diferit fata de numarul declarat NUMBER al parcelei (PARCELID=" & rp.PARCELID & ")."
            End If
            contor += 1
        Next

        If strMesaj <> "" Then
            ReDim Preserve arrResult(arrResult.Length + 1)
            arrResult(0) = "false"
            arrResult(arrResult.Length - 1) = strMesaj
            arrResult(arrResult.Length - 2) = ""
        End If
        Return arrResult
    End Function
    ''' <summary>
    ''' Same structure as ERR51, driven by the ERR53 rule row and the building-number check.
    ''' </summary>
    Public Sub ERR53()
        Dim invalieaza As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR53'")(0)("TipValidare"))
        Dim mesaj As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR53'")(0)("Mesaj"))
        Dim arr() As String
        Dim sugestie As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR53'")(0)("Sugestie"))
        arr = validareNoConstructii()
        If arr(0) = "false" Then
            Select Case invalieaza
                Case True
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Avertizare", 1, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
                Case False
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Eroare", 0, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
            End Select

        End If
    End Sub

    ''' <summary>
    ''' A building passes only when its CADGENNO equals the parent land's CADGENNO followed by "-C"
    ''' and BUILDNO.
    ''' </summary>
    Private Function validareNoConstructii() As String()
        Dim arrResult(0) As String
        arrResult(0) = "true"
        Dim strMesaj As String = ""
        Dim contor As Integer = 1
        For Each rp As CGXML.BuildingRow In _cgfile.Building.Select("", "CADGENNO")
            If rp.IsCADGENNONull OrElse rp.CADGENNO = "" Then
                strMesaj &= "Nu este completat numarul CADGENNO al constructiei (BUILDINGID=" & rp.BUILDINGID & ")."
            ElseIf If(_cgfile.Land.FindByLANDID(rp.LANDID) Is Nothing, "", _cgfile.Land.FindByLANDID(rp.LANDID).CADGENNO & "-C" & rp.BUILDNO) <> rp.CADGENNO Then
                strMesaj &= "Numarul completat CADGENNO este diferit fata de numarul declarat BUILDNO al constructiei (BUILDINGID=" & rp.BUILDINGID & ")."
            End If
            contor += 1
        Next

        If strMesaj <> "" Then
            ReDim Preserve arrResult(arrResult.Length + 1)
            arrResult(0) = "false"
            arrResult(arrResult.Length - 1) = strMesaj
            arrResult(arrResult.Length - 2) = ""
        End If
        Return arrResult
    End Function
    ''' <summary>
    ''' Same structure as ERR51, driven by the ERR54 rule row and the individual-unit number check.
    ''' </summary>
    Public Sub ERR54()
        Dim invalieaza As Boolean = CBool(fValidariCp.Validari.Select("CodValidare='ERR54'")(0)("TipValidare"))
        Dim mesaj As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR54'")(0)("Mesaj"))
        Dim arr() As String
        Dim sugestie As String = CStr(fValidariCp.Validari.Select("CodValidare='ERR54'")(0)("Sugestie"))
        arr = validareNrUI()
        If arr(0) = "false" Then
            Select Case invalieaza
                Case True
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Avertizare", 1, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
                Case False
                    For j As Int16 = 1 To arr.Length - 1 Step 2
                        AddError("Eroare", 0, mesaj & " (" & arr(j + 1) & ")", sugestie)
                    Next
            End Select

        End If
    End Sub
    ''' <summary>
    ''' An individual unit passes only when its CADGENNO equals its building's CADGENNO followed by
    ''' "-U" and IDENTIFIER.
    ''' </summary>
    Private Function validareNrUI() As String()
        Dim arrResult(0) As String
        arrResult(0) = "true"
        Dim strMesaj As String = ""
        Dim contor As Integer = 1
        For Each rp As CGXML.IURow In _cgfile.IU.Select("", "CADGENNO")
            If rp.IsCADGENNONull OrElse rp.CADGENNO = "" Then
                strMesaj &= "Nu este completat numarul CADGENNO al unitatii individuale (IUID=" & rp.IUID & ")."
            ElseIf If(_cgfile.Building.FindByBUILDINGID(rp.BUILDINGID) Is Nothing, "", _cgfile.Building.FindByBUILDINGID(rp.BUILDINGID).CADGENNO & "-U" & rp.IDENTIFIER) <> rp.CADGENNO Then
                strMesaj &= "Numarul completat CADGENNO este diferit fata de numarul declarat IDENTIFIER al unitatii individuale (IUID=" & rp.IUID & ")."
            End If
            contor += 1
        Next
        If strMesaj <> "" Then
            ReDim Preserve arrResult(arrResult.Length + 1)
            arrResult(0) = "false"
            arrResult(arrResult.Length - 1) = strMesaj
            arrResult(arrResult.Length - 2) = ""
        End If
        Return arrResult
    End Function

#End Region
End Class
