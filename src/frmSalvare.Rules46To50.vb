' Each check walks the land, building and individual-unit rows of the loaded dataset (read through
' `_cgfile` and `CGFILE`) and follows their links in RegistrationXEntity to Registration and
' Person rows. Every check returns a string array: `{"true"}` when nothing is wrong, or `{"false",
' "", text}` where text holds all problem lines joined together. Each ERRnn sub reads its rule row
' from `fValidariCp.Validari` by code, taking the severity flag, message and suggestion from it.
' It then runs the matching check and reports through `AddError`, as a warning if `TipValidare` is
' true and as an error otherwise.
Imports System.Data.OleDb
Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form


#Region "Verifica daca terenul este asociat cu o inscriere de tip proprietate"
    ''' <summary>
    ''' Checks lands, then legal buildings that have fewer than two units, then all units. Each
    ''' needs at least one registration link, at least one linked registration whose RIGHTTYPE is
    ''' exactly "PROPRIETATE", and a Person row for every linked registration whose right type needs
    ''' an owner.
    ''' </summary>
    Public Function validareInscrieriProprietate() As String()
        ' The array starts as a single "true" element and only grows when a message has been
        ' collected.
        Dim vOk(0) As String
        vOk(0) = "true"
        Dim vMsg As String = ""
        For Each vLand As CGXML.LandRow In _cgfile.Land.Rows
            ' The filter is a DataTable.Select expression built by concatenation, so the id's text
            ' form becomes part of the expression.
            Dim regist() As CGXML.RegistrationXEntityRow = CGFILE.RegistrationXEntity.Select("LANDID=" & vLand.LANDID)
            If regist.Length = 0 Then
                vMsg = vMsg + "Terenul nu are asociata nici o inscriere." & vbCrLf
            Else
                Dim proprietate As Boolean = False
                For Each capitol As CGXML.RegistrationXEntityRow In regist
                    ' A link row without a registration id gets a message and stops the scan of
                    ' this land's remaining links. Any "PROPRIETATE" registration among the
                    ' skipped links is never seen, so the missing-property message below can also
                    ' be added.
                    If capitol.IsREGISTRATIONIDNull Then
                        vMsg += "Nu exista corespondent pentru <REGISTRATIONID> pentru teren."
                        Exit For
                    End If
                    Dim registration As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(capitol.REGISTRATIONID)
                    ' A link whose registration id has no Registration row is skipped without a
                    ' message.
                    If registration Is Nothing Then Continue For

                    If Not registration.IsRIGHTTYPENull AndAlso registration.RIGHTTYPE = "PROPRIETATE" Then
                        proprietate = True
                    End If
                    ' A right type needs an owner when the nomenclator RightType table has a row
                    ' with that RIGHTNAME and RIGHTOWNERTYPE=1. The right type is placed between
                    ' single quotes inside the filter text.
                    If Not registration.IsRIGHTTYPENull AndAlso registration.RIGHTTYPE.ToString <> "" AndAlso _nomenclator.Tables("RightType").Select(String.Format("RIGHTNAME='{0}' AND RIGHTOWNERTYPE=1", registration.RIGHTTYPE)).Length > 0 Then
                        ' An owner-requiring registration passes only if at least one Person row
                        ' carries its REGISTRATIONID.
                        If CGFILE.Person.Select("REGISTRATIONID=" & registration.REGISTRATIONID).Length = 0 Then
                            vMsg = vMsg + "Inscrierea din partea " + registration.LBPARTNO.ToString + " la pozitia " + registration.POSITION.ToString + " pentru teren avand tip drept " + registration.RIGHTTYPE.ToString + " nu are nici un proprietar asociat." & vbCrLf

                        End If
                    End If

                Next
                ' This runs once per land after all its links are scanned, so a land with several
                ' non-property registrations gets a single property message.
                If Not proprietate Then
                    vMsg = vMsg + "Terenul nu are asociata nici o inscriere avand drept de 'Proprietate'." & vbCrLf
                End If
            End If
        Next
        For Each pBuilding As CGXML.BuildingRow In _cgfile.Building.Rows
            'ignoram cladirile fara corp
            If CGFILE.IU.Select("BUILDINGID=" & pBuilding.BUILDINGID).Length >= 2 Or pBuilding.ISLEGAL = False Then Continue For
            Dim regist() As CGXML.RegistrationXEntityRow = CGFILE.RegistrationXEntity.Select("BUILDINGID=" & pBuilding.BUILDINGID)
            If regist.Length = 0 Then
                vMsg = vMsg + "Constructia C" + pBuilding.BUILDNO.ToString + " nu are asociata nici o inscriere." & vbCrLf
            Else
                Dim proprietate As Boolean = False
                For Each capitol As CGXML.RegistrationXEntityRow In regist
                    If capitol.IsREGISTRATIONIDNull Then
                        vMsg += "Nu exista corespondent pentru <REGISTRATIONID> pentru constructia C" + pBuilding.BUILDNO.ToString
                        Exit For
                    End If
                    Dim registration As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(capitol.REGISTRATIONID)
                    ' This branch does the same job as `Continue For` in the land loop: a missing
                    ' Registration row simply contributes nothing.
                    If Not registration Is Nothing Then
                        If Not registration.IsRIGHTTYPENull AndAlso registration.RIGHTTYPE = "PROPRIETATE" Then
                            proprietate = True
                        End If
                        If Not registration.IsRIGHTTYPENull AndAlso registration.RIGHTTYPE.ToString <> "" AndAlso _nomenclator.Tables("RightType").Select(String.Format("RIGHTNAME='{0}' AND RIGHTOWNERTYPE=1", registration.RIGHTTYPE)).Length > 0 Then
                            If CGFILE.Person.Select("REGISTRATIONID=" & registration.REGISTRATIONID).Length = 0 Then
                                vMsg = vMsg + "Inscrierea din partea " + registration.LBPARTNO.ToString + " la pozitia " + registration.POSITION.ToString + " pentru constructia C" + pBuilding.BUILDNO.ToString + " avand tip drept " + registration.RIGHTTYPE.ToString + " nu are nici un proprietar asociat." & vbCrLf
                            End If


                        End If
                    End If
                Next
                If Not proprietate Then
                    vMsg = vMsg + "Constructia C" + pBuilding.BUILDNO.ToString + " nu are asociata nici o inscriere avand drept de 'Proprietate'." & vbCrLf
                End If
            End If
        Next
        ' Unlike buildings, every unit is checked, with no filter on legality or parent building.
        For Each pIU As CGXML.IURow In _cgfile.IU.Rows
            Dim regist() As CGXML.RegistrationXEntityRow = CGFILE.RegistrationXEntity.Select("IUID=" & pIU.IUID)
            If regist.Length = 0 Then
                vMsg = vMsg + "Unitatea individuala" + pIU.IDENTIFIER.ToString + " nu are asociata nici o inscriere." & vbCrLf
            Else
                Dim proprietate As Boolean = False
                For Each capitol As CGXML.RegistrationXEntityRow In regist
                    If capitol.IsREGISTRATIONIDNull Then
                        ' This message names no unit and ends without a line break, so it runs
                        ' straight into the next appended text.
                        vMsg += "Nu exista corespondent pentru <REGISTRATIONID>"
                        Exit For
                    End If
                    Dim registration As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(capitol.REGISTRATIONID)
                    If registration Is Nothing Then Continue For
                    If Not registration.IsRIGHTTYPENull AndAlso registration.RIGHTTYPE = "PROPRIETATE" Then
                        proprietate = True
                    End If
                    If Not registration.IsRIGHTTYPENull AndAlso registration.RIGHTTYPE.ToString <> "" AndAlso _nomenclator.Tables("RightType").Select(String.Format("RIGHTNAME='{0}' AND RIGHTOWNERTYPE=1", registration.RIGHTTYPE)).Length > 0 Then
                        If CGFILE.Person.Select("REGISTRATIONID=" & registration.REGISTRATIONID).Length = 0 Then
                            vMsg = vMsg + "Inscrierea din partea " + registration.LBPARTNO.ToString + " la pozitia " + registration.POSITION.ToString + " pentru unitatea individuala" + pIU.IDENTIFIER.ToString + " avand tip drept " + registration.RIGHTTYPE.ToString + " nu are nici un proprietar asociat." & vbCrLf
                        End If


                    End If
                Next
                If Not proprietate Then
                    vMsg = vMsg + "Unitatea individuala" + pIU.IDENTIFIER.ToString + " nu are asociata nici o inscriere avand drept de 'Proprietate'." & vbCrLf
                End If
            End If
        Next
        ' Any collected text switches the result to failure.
        If vMsg <> "" Then
            ' Starting from length 1, `ReDim Preserve vOk(2)` gives length 3, so index 2 holds the
            ' text and index 1 is set to empty.
            ReDim Preserve vOk(vOk.Length + 1)
            vOk(0) = "false"
            vOk(vOk.Length - 1) = vMsg
            vOk(vOk.Length - 2) = ""
        End If
        Return vOk
    End Function
#End Region
#Region "ERR46-Constructiile fara acte nu pot avea inscrieri"
    Public Sub ERR46()
        ' `Select(...)(0)` takes the first rule row for this code, and `TipValidare` is converted
        ' to Boolean: True means report as a warning (level 1), False as an error (level 0).
        Dim _ok As Boolean = fValidariCp.Validari.Select("CodValidare='ERR46'")(0)("TipValidare")
        Dim _mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR46'")(0)("Mesaj")
        Dim _mesajProp As String()
        Dim _sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR46'")(0)("Sugestie")
        ' The result is either `{"true"}` or the three-element failure array.
        _mesajProp = validareInscrieriCladirefaraActe()
        If _mesajProp(0) = "false" Then
            If _ok Then
                ' With a failure array of length 3, indx runs from 1 to 2 in steps of 2, so only
                ' indx = 1 runs. That reads element 2 and makes one `AddError` call carrying every
                ' collected line.
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Avertizare", 1, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            Else
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Eroare", 0, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            End If

        End If
    End Sub
    ''' <summary>
    ''' Flags each building with ISLEGAL false that has at least one RegistrationXEntity row
    ''' pointing at it. Legal buildings are never examined here.
    ''' </summary>
    Public Function validareInscrieriCladirefaraActe() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        Dim vMsg As String = ""
        For Each Bui As CGXML.BuildingRow In _cgfile.Building.Rows
            If Bui.ISLEGAL = False Then
                Dim regist() As CGXML.RegistrationXEntityRow = CGFILE.RegistrationXEntity.Select("BUILDINGID=" & Bui.BUILDINGID)
                ' The number of links does not matter; one link or ten produce the same single
                ' line for the building.
                If regist.Length > 0 Then
                    vMsg = vMsg + "Constructia, fara acte, C" + Bui.BUILDNO.ToString + " are asociate inscrieri." & vbCrLf
                End If
            End If
        Next
        If vMsg <> "" Then
            ReDim Preserve vOk(vOk.Length + 1)
            vOk(0) = "false"
            vOk(vOk.Length - 1) = vMsg
            vOk(vOk.Length - 2) = ""
        End If
        Return vOk
    End Function
#End Region
#Region "ERR47-O inscriere pentru teren sau unitate individuala nu poate sa apara in ambele tabele"
    Public Sub ERR47()
        Dim _ok As Boolean = fValidariCp.Validari.Select("CodValidare='ERR47'")(0)("TipValidare")
        Dim _mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR47'")(0)("Mesaj")
        Dim _mesajProp As String()
        Dim _sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR47'")(0)("Sugestie")
        ' Same reporting flow as ERR46: at most one `AddError` call, carrying all lines returned
        ' by the check.
        _mesajProp = validareInscrieriTerenvsUI()
        If _mesajProp(0) = "false" Then
            If _ok Then
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Avertizare", 1, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            Else
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Eroare", 0, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' For each land that has registrations, this looks for any of those registrations that is also
    ''' linked to some individual unit, meaning a RegistrationXEntity row with the same
    ''' REGISTRATIONID and a non-null IUID.
    ''' </summary>
    Public Function validareInscrieriTerenvsUI() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        Dim vMsg As String = ""
        For Each Te As CGXML.LandRow In _cgfile.Land.Rows
            Dim regist() As CGXML.RegistrationXEntityRow = CGFILE.RegistrationXEntity.Select("LANDID=" & Te.LANDID)
            If regist.Length > 0 Then
                'daca exista atasate inscrieri atunci verificam daca terenul are ui atasate
                Dim proprietate As Boolean = False
                For Each capitol As CGXML.RegistrationXEntityRow In regist
                    ' As in the ownership check, a null registration id adds a message and
                    ' abandons this land's remaining links.
                    If capitol.IsREGISTRATIONIDNull Then
                        vMsg += "Nu exista corespondent pentru <REGISTRATIONID>"
                        Exit For
                    End If
                    Dim registration As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(capitol.REGISTRATIONID)
                    ' The second Select searches all link rows for the registration, not just this
                    ' land's, so sharing with a unit anywhere in the dataset counts.
                    If CGFILE.RegistrationXEntity.Select("REGISTRATIONID=" & registration.REGISTRATIONID & " AND NOT IUID IS NULL ").Length > 0 Then
                        proprietate = True
                    End If
                Next
                ' The flag is reused under the name `proprietate` but here it means "shared with a
                ' unit". One message is added per affected land, without naming the land.
                If proprietate Then
                    vMsg = vMsg +
                           "Unitatile individuale au aceleasi inscrieri care sunt asociate si terenului." & vbCrLf
                End If
            End If
        Next
        If vMsg <> "" Then
            ReDim Preserve vOk(vOk.Length + 1)
            vOk(0) = "false"
            vOk(vOk.Length - 1) = vMsg
            vOk(vOk.Length - 2) = ""
        End If
        Return vOk
    End Function
#End Region
#Region "ERR48-O constructie din condomini trebuie sa aibe minimum 2 INDIVIDUALUNITIES copii daca IsAPartOfCondominiu este 1."
    Public Sub ERR48()
        Dim _ok As Boolean = fValidariCp.Validari.Select("CodValidare='ERR48'")(0)("TipValidare")
        Dim _mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR48'")(0)("Mesaj")
        Dim _mesajProp As String()
        Dim _sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR48'")(0)("Sugestie")
        ' Same reporting flow: the check's array decides whether a single warning or error is
        ' raised.
        _mesajProp = validareCondominiu2UI()
        If _mesajProp(0) = "false" Then
            If _ok Then
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Avertizare", 1, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            Else
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Eroare", 0, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            End If

        End If
    End Sub
    ''' <summary>
    ''' A building fails only when exactly one IU row references it. Zero units, or two or more,
    ''' pass.
    ''' </summary>
    Public Function validareCondominiu2UI() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        Dim vMsg As String = ""
        For Each bui As CGXML.BuildingRow In _cgfile.Building.Rows
            ' The count comes from filtering the IU table by BUILDINGID, so orphan units whose id
            ' matches no building are never counted.
            If CGFILE.IU.Select("BUILDINGID=" & bui.BUILDINGID).Length = 1 Then
                vMsg = vMsg + "Constructia C" + bui.BUILDNO.ToString + " este condomniu, dar contine un singur UI." & vbCrLf
            End If
        Next
        If vMsg <> "" Then
            ReDim Preserve vOk(vOk.Length + 1)
            vOk(0) = "false"
            vOk(vOk.Length - 1) = vMsg
            vOk(vOk.Length - 2) = ""
        End If
        Return vOk
    End Function
#End Region
#Region "ERR49- Identificatorul Cadastru General din Nomenclator sa nu fie null la nici unul dintre terenurile existente."
    Public Sub ERR49()
        Dim _ok As Boolean = fValidariCp.Validari.Select("CodValidare='ERR49'")(0)("TipValidare")
        Dim _mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR49'")(0)("Mesaj")
        Dim _mesajProp As String()
        Dim _sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR49'")(0)("Sugestie")
        ' Same reporting flow, using the CADGENNO check below.
        _mesajProp = validareCadGenNo()
        If _mesajProp(0) = "false" Then
            If _ok Then
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Avertizare", 1, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            Else
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Eroare", 0, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Validates CADGENNO on every land, adding at most one line per land. The tests go in order:
    ''' missing or empty, then the literal "0", then non-numeric.
    ''' </summary>
    Public Function validareCadGenNo() As String()
        Dim vOk(0) As String
        vOk(0) = "true"
        Dim vMsg As String = ""
        For Each land As CGXML.LandRow In _cgfile.Land.Rows
            ' `OrElse` keeps `CADGENNO` from being read when the column is null.
            If land.IsCADGENNONull OrElse land.CADGENNO.ToString() = "" Then
                vMsg += "Terenul nu are completat Indificatorul Cadastru General." & vbCrLf
            ElseIf land.CADGENNO.ToString() = "0" Then
                vMsg += "Identificatorul Cadastru General nu poate avea valoarea 0." & vbCrLf
            ElseIf Not IsNumeric(land.CADGENNO.ToString()) Then
                vMsg += "Identificatorul Cadastru General trebuie sa fie numeric." & vbCrLf
            End If
        Next
        If vMsg <> "" Then
            ReDim Preserve vOk(vOk.Length + 1)
            vOk(0) = "false"
            vOk(vOk.Length - 1) = vMsg
            vOk(vOk.Length - 2) = ""
        End If
        Return vOk
    End Function
#End Region
#Region "ERR50-Validare tipul inscrierii in registration xentity raportat la telul corespunzator"
    ''' <summary>
    ''' Same pattern as the other rules: it reads the ERR50 rule row, calls `validareTipInscrieri`
    ''' and reports one warning or error built from element 2 of its result when element 0 is
    ''' "false".
    ''' </summary>
    Public Sub ERR50()
        Dim _ok As Boolean = fValidariCp.Validari.Select("CodValidare='ERR50'")(0)("TipValidare")
        Dim _mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR50'")(0)("Mesaj")
        Dim _mesajProp As String()
        Dim _sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR50'")(0)("Sugestie")
        _mesajProp = validareTipInscrieri()
        If _mesajProp(0) = "false" Then
            If _ok Then
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Avertizare", 1, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            Else
                For indx As Int16 = 1 To _mesajProp.Length - 1 Step 2
                    AddError("Eroare", 0, _mesaj & " (" & _mesajProp(indx + 1) & ")", _sugestie)
                Next
            End If
        End If
    End Sub


#End Region



End Class
