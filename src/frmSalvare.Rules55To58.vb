' Runs four save-time checks over the loaded cadastral data: a missing sector on the first land
' record, a missing level count on buildings, a missing postal number on building addresses, and
' whether ownership quotas of land, buildings and individual units add up to one whole. Each
' public ERRnn routine reads its severity flag, message and suggestion from the validation-table
' row keyed by its own code, then calls its private checker and reports through AddError. Every
' checker returns a string array whose first slot is "true" or "false". On failure the array holds
' one extra pair, an empty slot followed by the collected text, so each routine adds at most one
' entry. The quota check reads CGFILE while the other three read _cgfile, and Option Strict Off
' lets the quota code compare and assign split string parts as numbers without explicit
' conversion.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Imports System.Security.Cryptography
Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form


#Region "Atributele euristice ale constructiilor C"

    ''' <summary>
    ''' Reports a missing cadastral sector, using the severity, message and suggestion stored for
    ''' code ERR55.
    ''' </summary>
    Public Sub ERR55()
        Dim tip As Boolean
        Dim mesaj As String
        Dim sugestie As String

        ' Needs a row with CodValidare 'ERR55' in the validation table, because an empty Select
        ' result makes the (0) index throw; the same lookup is repeated for each of the three
        ' columns.
        tip = CType(fValidariCp.Validari.Select("CodValidare='ERR55'")(0).Item("TipValidare"), Boolean)
        mesaj = CType(fValidariCp.Validari.Select("CodValidare='ERR55'")(0).Item("Mesaj"), String)
        sugestie = CType(fValidariCp.Validari.Select("CodValidare='ERR55'")(0).Item("Sugestie"), String)

        Dim Result() As String
        Dim i As Short
        Result = validareSectorCadastral()
        If Result(0) = "false" Then
            ' TipValidare True turns the finding into a warning ("Avertizare", level 1); False
            ' makes it an error ("Eroare", level 0), which is the only difference between the two
            ' loops.
            If tip = True Then
                ' The checker returns either one element or three, so i only ever takes the value
                ' 1 and Result(i + 1) is Result(2), the collected text, which is appended in
                ' parentheses to the configured message.
                For i = 1 To Result.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            Else
                For i = 1 To Result.Length - 1 Step 2
                    AddError("Eroare", 0, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns {"true"} when the sector is filled in, or {"false", "", text} naming the land
    ''' record's CADGENNO when it is not.
    ''' </summary>
    Private Function validareSectorCadastral() As String()
        Dim Result(0) As String
        Dim Mesaj As String
        Result(0) = "true"
        Mesaj = ""
        Dim i As Integer = 1
        ' Only the first Land row is inspected, and an empty Land table skips the check; OrElse
        ' keeps CADSECTOR from being read when the column is null.
        If _cgfile.Land.Rows.Count > 0 AndAlso (_cgfile.Land.Item(0).IsCADSECTORNull OrElse _cgfile.Land.Item(0).CADSECTOR = "") Then
            Mesaj = "Teren avand CADGENNO=" & _cgfile.Land.Item(0).CADGENNO.ToString
        End If
        If Mesaj <> "" Then
            ' Grows the array from one element to three (upper bound 0 + 1 + 1 = 2) while keeping
            ' Result(0); the same resize and fill pattern closes every checker below.
            ReDim Preserve Result(Result.Length + 1)
            Result(0) = "false"
            ' The text goes in the last slot and an empty string in the slot before it, matching
            ' the callers' step-2 loop that reads i + 1 starting at i = 1.
            Result(Result.Length - 1) = Mesaj
            Result(Result.Length - 2) = ""
        End If
        Return Result
    End Function
     

    ''' <summary>
    ''' Reports buildings without a level count, driven by the ERR56 row of the validation table; it
    ''' needs that row to exist, just as ERR55 does.
    ''' </summary>
    Public Sub ERR56()
        Dim tip As Boolean
        Dim mesaj As String
        Dim sugestie As String
        Dim Result() As String
        Dim i As Short

        tip = CType(fValidariCp.Validari.Select("CodValidare='ERR56'")(0).Item("TipValidare"), Boolean)
        mesaj = CType(fValidariCp.Validari.Select("CodValidare='ERR56'")(0).Item("Mesaj"), String)
        sugestie = CType(fValidariCp.Validari.Select("CodValidare='ERR56'")(0).Item("Sugestie"), String)

        Result = validareAtributeConstructie()
        If Result(0) = "false" Then
            If tip = True Then
                For i = 1 To Result.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            Else
                For i = 1 To Result.Length - 1 Step 2

                    AddError("Eroare", 0, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Collects one sentence per offending building into a single text, so several buildings still
    ''' yield one reported entry.
    ''' </summary>
    Private Function validareAtributeConstructie() As String()

        Dim Result(0) As String
        Dim Mesaj As String
        Result(0) = "true"
        Mesaj = ""
        Dim i As Integer = 1

        For Each constructie As CGXML.BuildingRow In _cgfile.Building
            ' A null level count and a value of 0 are treated alike; the message names the
            ' building by BUILDNO and BUILDINGID.
            If constructie.IsLEVELSNONull OrElse constructie.LEVELSNO = 0 Then
                Mesaj &= "Nu ati completat numar nivele constructie pentru C" & constructie.BUILDNO & "(BUILDINGID=" & constructie.BUILDINGID & "). Acesta trebuie sa fie numar natural >0. "
            End If
        Next constructie
        If Mesaj <> "" Then
            ReDim Preserve Result(Result.Length + 1)
            Result(0) = "false"
            Result(Result.Length - 1) = Mesaj
            Result(Result.Length - 2) = ""
        End If
        Return Result
    End Function

    'Numarul postal
    Public Sub ERR57()
        ' Reports building addresses without a postal number, driven by the ERR57 row of the
        ' validation table.
        Dim tip As Boolean
        Dim mesaj As String
        Dim sugestie As String
        tip = CType(fValidariCp.Validari.Select("CodValidare='ERR57'")(0).Item("TipValidare"), Boolean)
        mesaj = CType(fValidariCp.Validari.Select("CodValidare='ERR57'")(0).Item("Mesaj"), String)
        sugestie = CType(fValidariCp.Validari.Select("CodValidare='ERR57'")(0).Item("Sugestie"), String)

        Dim Result() As String
        Dim i As Short
        Result = validareAtributeAdresaNumarPostal()
        If Result(0) = "false" Then
            If tip = True Then
                For i = 1 To Result.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            Else
                For i = 1 To Result.Length - 1 Step 2

                    AddError("Eroare", 0, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Buildings with no ADDRESSID, or whose ADDRESSID has no matching Address row, are skipped and
    ''' never reported here.
    ''' </summary>
    Private Function validareAtributeAdresaNumarPostal() As String()

        Dim Result(0) As String
        Dim Mesaj As String
        Result(0) = "true"
        Mesaj = ""
        Dim i As Integer = 1

        For Each constructie As CGXML.BuildingRow In _cgfile.Building
            'E activ doar pentru constructiile care au adrese
            If Not constructie.IsADDRESSIDNull AndAlso _cgfile.Address.FindByADDRESSID(constructie.ADDRESSID) IsNot Nothing Then
                ' The address lookup is repeated on each access; it is only reached after the
                ' enclosing test has confirmed the row exists, and a null or empty POSTALNUMBER
                ' adds a sentence naming the building's BUILDNO.
                If _cgfile.Address.FindByADDRESSID(constructie.ADDRESSID).IsPOSTALNUMBERNull OrElse _cgfile.Address.FindByADDRESSID(constructie.ADDRESSID).POSTALNUMBER = "" Then
                    Mesaj &= "Nu ati completat numar postal al adresei constructiei C" & constructie.BUILDNO & ". "
                End If
            End If
        Next constructie

        If Mesaj <> "" Then
            ReDim Preserve Result(Result.Length + 1)
            Result(0) = "false"
            Result(Result.Length - 1) = Mesaj
            Result(Result.Length - 2) = ""
        End If
        Return Result

    End Function

    'Suma cotelor inscrierilor actuale
    Public Sub ERR58()
        Dim tip As Boolean
        Dim mesaj As String
        Dim sugestie As String

        ' Reports ownership quota sums that differ from 1/1, driven by the ERR58 row of the
        ' validation table.
        tip = CType(fValidariCp.Validari.Select("CodValidare='ERR58'")(0).Item("TipValidare"), Boolean)
        mesaj = CType(fValidariCp.Validari.Select("CodValidare='ERR58'")(0).Item("Mesaj"), String)
        sugestie = CType(fValidariCp.Validari.Select("CodValidare='ERR58'")(0).Item("Sugestie"), String)

        Dim Result() As String
        Dim i As Short
        Result = validareSumaCoteInscrieri()
        If Result(0) = "false" Then
            If tip = True Then
                For i = 1 To Result.Length - 1 Step 2
                    AddError("Avertizare", 1, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            Else
                For i = 1 To Result.Length - 1 Step 2

                    AddError("Eroare", 0, mesaj & " (" & Result(i + 1) & ")", sugestie)
                Next i
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks three kinds of entity in order (every land row, then eligible buildings, then every
    ''' individual unit) with the same fraction-summing logic, and concatenates all findings into
    ''' one text.
    ''' </summary>
    Private Function validareSumaCoteInscrieri() As String()

        Dim Result(0) As String
        Dim Mesaj As String
        Result(0) = "true"
        Mesaj = ""
        Dim i As Integer = 1
        'Teren
        For Each rTeren As CGXML.LandRow In CGFILE.Land
            ' The running sum sumNumarator/sumNumitor starts at 0/0, meaning no valid quota has
            ' been seen yet; flHasNoQuota stays True until the first malformed quota for this
            ' entity.
            Dim sumNumarator As Integer = 0
            Dim sumNumitor As Integer = 0
            Dim flHasNoQuota As Boolean = True
            ' Link rows tie registrations to this land through LANDID; rows without a
            ' REGISTRATIONID or pointing at a missing registration are skipped.
            For Each rInscriereXTeren As CGXML.RegistrationXEntityRow In CGFILE.RegistrationXEntity.Select("LANDID=" & rTeren.LANDID)
                If Not rInscriereXTeren.IsREGISTRATIONIDNull Then
                    If CGFILE.Registration.FindByREGISTRATIONID(rInscriereXTeren.REGISTRATIONID) IsNot Nothing Then
                        Dim rInscriere As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(rInscriereXTeren.REGISTRATIONID)
                        ' Only registrations whose RIGHTTYPE is "PROPRIETATE" and which have a
                        ' quota are counted; all other rights are ignored entirely.
                        If Not rInscriere.IsRIGHTTYPENull AndAlso rInscriere.RIGHTTYPE = "PROPRIETATE" And Not rInscriere.IsACTUALQUOTANull Then
                            'ex 56/100
                            If flHasNoQuota = True AndAlso rInscriere.ACTUALQUOTA.Split("/"C).Length = 2 AndAlso IsNumeric(rInscriere.ACTUALQUOTA.Split("/"C)(0)) AndAlso rInscriere.ACTUALQUOTA.Split("/"C)(0) > 0 AndAlso IsNumeric(rInscriere.ACTUALQUOTA.Split("/"C)(1)) AndAlso rInscriere.ACTUALQUOTA.Split("/"C)(1) > 0 Then
                                ' A quota is accepted only as two parts around "/", both numeric
                                ' and greater than 0, such as "56/100"; "56", "0/100" or "x/4"
                                ' fall to the Else branch. The first accepted quota seeds the sum,
                                ' and because both parts are then positive this branch is never
                                ' taken again.
                                If sumNumitor = 0 And sumNumarator = 0 Then
                                    sumNumarator = rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                    sumNumitor = rInscriere.ACTUALQUOTA.Split("/"C)(1)
                                Else
                                    'Aducerea la acelasi numitor
                                    If sumNumitor <> rInscriere.ACTUALQUOTA.Split("/"C)(1) Then
                                        ' Adds a/b + c/d as (a*d + b*c)/(b*d) without reducing.
                                        ' For example 1/2 then 1/4 gives (1*4 + 2*1)/(2*4) = 6/8,
                                        ' which is why the final test compares numerator with
                                        ' denominator instead of with 1/1.
                                        sumNumarator = sumNumarator * rInscriere.ACTUALQUOTA.Split("/"C)(1) + sumNumitor * rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                        sumNumitor = sumNumitor * rInscriere.ACTUALQUOTA.Split("/"C)(1)
                                    Else
                                        'Numitorii sunt identici
                                        sumNumarator = sumNumarator + rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                    End If
                                End If
                            Else
                                ' Only the first malformed quota of an entity is reported.
                                ' Clearing the flag then makes every later quota of that entity
                                ' skip both the sum and the error branch, and it also suppresses
                                ' the sum check below.
                                If flHasNoQuota = True Then
                                    'Format non-conform
                                    Mesaj &= "Formatul cotei actuale a inscrierii este incorect (ACTUALQUOTA=" & rInscriere.ACTUALQUOTA.ToString & ", REGISTRATIONID=" & rInscriere.REGISTRATIONID & "). "
                                    flHasNoQuota = False
                                End If
                            End If
                        End If
                    End If
                End If
            Next rInscriereXTeren
            ' The sum equals one whole exactly when numerator equals denominator. 1/2 + 2/4 gives
            ' 8/8 and passes; 1/3 + 1/3 shares a denominator, gives 2/3 and is reported with "suma
            ' calculata=2/3".
            If flHasNoQuota = True Then
                ' An entity with no counted ownership quota still has 0/0 and is not reported.
                If sumNumitor > 0 And sumNumarator > 0 Then
                    If sumNumitor <> sumNumarator Then
                        Mesaj &= "Suma cotelor actuale aferente dreptului de proprietate al terenului ce face obiectul inscrierii in cartea funciara este diferita 1/1.(suma calculata=" & sumNumarator & "/" & sumNumitor & "). "
                    End If
                End If
            End If
        Next rTeren

        'Constructii
        For Each rConstructie As CGXML.BuildingRow In CGFILE.Building

            'Verificare prosete
            If CGFILE.IU.Select("BUILDINGID=" & rConstructie.BUILDINGID).Length < 2 And rConstructie.ISLEGAL Then


                ' Only buildings that are marked ISLEGAL and referenced by fewer than two IU rows
                ' reach this point; all other buildings get no quota check.
                Dim sumNumarator As Integer = 0
                Dim sumNumitor As Integer = 0
                Dim flHasNoQuota As Boolean = True

                ' Same summing as for land, with link rows selected by BUILDINGID and a fresh sum
                ' and flag for each building.
                For Each rInscriereXConstructie As CGXML.RegistrationXEntityRow In CGFILE.RegistrationXEntity.Select("BUILDINGID=" & rConstructie.BUILDINGID)
                    If Not rInscriereXConstructie.IsREGISTRATIONIDNull Then
                        If CGFILE.Registration.FindByREGISTRATIONID(rInscriereXConstructie.REGISTRATIONID) IsNot Nothing Then
                            Dim rInscriere As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(rInscriereXConstructie.REGISTRATIONID)
                            If Not rInscriere.IsRIGHTTYPENull AndAlso rInscriere.RIGHTTYPE = "PROPRIETATE" AndAlso Not rInscriere.IsACTUALQUOTANull Then
                                'ex 56/100
                                If flHasNoQuota = True AndAlso rInscriere.ACTUALQUOTA.Split("/"C).Length = 2 AndAlso IsNumeric(rInscriere.ACTUALQUOTA.Split("/"C)(0)) AndAlso rInscriere.ACTUALQUOTA.Split("/"C)(0) > 0 AndAlso IsNumeric(rInscriere.ACTUALQUOTA.Split("/"C)(1)) AndAlso rInscriere.ACTUALQUOTA.Split("/"C)(1) > 0 Then
                                    If sumNumitor = 0 And sumNumarator = 0 Then
                                        sumNumarator = rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                        sumNumitor = rInscriere.ACTUALQUOTA.Split("/"C)(1)
                                    Else
                                        'Aducerea la acelasi numitor
                                        If sumNumitor <> rInscriere.ACTUALQUOTA.Split("/"C)(1) Then
                                            sumNumarator = sumNumarator * rInscriere.ACTUALQUOTA.Split("/"C)(1) + sumNumitor * rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                            sumNumitor = sumNumitor * rInscriere.ACTUALQUOTA.Split("/"C)(1)
                                        Else
                                            'Numitorii sunt identici
                                            sumNumarator = sumNumarator + rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                        End If
                                    End If
                                Else
                                    ' As with land, one format message per building, after which
                                    ' that building's remaining quotas and its sum check are
                                    ' skipped.
                                    If flHasNoQuota = True Then
                                        'Format non-conform
                                        Mesaj &= "Formatul cotei actuale a inscrierii este incorect (ACTUALQUOTA=" & rInscriere.ACTUALQUOTA.ToString & ", REGISTRATIONID=" & rInscriere.REGISTRATIONID & "). "
                                        flHasNoQuota = False
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next rInscriereXConstructie


                If flHasNoQuota = True Then
                    If sumNumitor > 0 And sumNumarator > 0 Then
                        If sumNumitor <> sumNumarator Then
                            ' The building is named by its BUILDNO, with the unreduced sum shown,
                            ' for example 6/8.
                            Mesaj &= "Suma cotelor actuale aferente dreptului de proprietate al constructiei C" & rConstructie.BUILDNO & " ce face obiectul inscrierii in cartea funciara este diferita 1/1.(suma calculata=" & sumNumarator & "/" & sumNumitor & "). "
                        End If
                    End If
                End If
            End If
        Next

        'UAT
        For Each rUAT As CGXML.IURow In CGFILE.IU
            ' Every IU row is checked, whether or not its building passed the filter above, with
            ' link rows selected by IUID.
            Dim sumNumarator As Integer = 0
            Dim sumNumitor As Integer = 0
            Dim flHasNoQuota As Boolean = True
            For Each rInscriereXUAT As CGXML.RegistrationXEntityRow In CGFILE.RegistrationXEntity.Select("IUID=" & rUAT.IUID)
                If Not rInscriereXUAT.IsREGISTRATIONIDNull Then
                    If CGFILE.Registration.FindByREGISTRATIONID(rInscriereXUAT.REGISTRATIONID) IsNot Nothing Then
                        Dim rInscriere As CGXML.RegistrationRow = CGFILE.Registration.FindByREGISTRATIONID(rInscriereXUAT.REGISTRATIONID)
                        If Not rInscriere.IsRIGHTTYPENull AndAlso rInscriere.RIGHTTYPE = "PROPRIETATE" AndAlso Not rInscriere.IsACTUALQUOTANull Then
                            'ex 56/100
                            If flHasNoQuota = True AndAlso rInscriere.ACTUALQUOTA.Split("/"C).Length = 2 AndAlso IsNumeric(rInscriere.ACTUALQUOTA.Split("/"C)(0)) AndAlso rInscriere.ACTUALQUOTA.Split("/"C)(0) > 0 AndAlso IsNumeric(rInscriere.ACTUALQUOTA.Split("/"C)(1)) AndAlso rInscriere.ACTUALQUOTA.Split("/"C)(1) > 0 Then
                                If sumNumitor = 0 And sumNumarator = 0 Then
                                    sumNumarator = rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                    sumNumitor = rInscriere.ACTUALQUOTA.Split("/"C)(1)
                                Else
                                    'Aducerea la acelasi numitor
                                    If sumNumitor <> rInscriere.ACTUALQUOTA.Split("/"C)(1) Then
                                        sumNumarator = sumNumarator * rInscriere.ACTUALQUOTA.Split("/"C)(1) + sumNumitor * rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                        sumNumitor = sumNumitor * rInscriere.ACTUALQUOTA.Split("/"C)(1)
                                    Else
                                        'Numitori identici
                                        sumNumarator = sumNumarator + rInscriere.ACTUALQUOTA.Split("/"C)(0)
                                    End If
                                End If
                            Else
                                ' One format message per unit, after which the unit's remaining
                                ' quotas and its sum check are skipped.
                                If flHasNoQuota = True Then
                                    'Format non-conform
                                    Mesaj &= "Formatul cotei actuale a inscrierii este incorect (ACTUALQUOTA=" & rInscriere.ACTUALQUOTA.ToString & ", REGISTRATIONID=" & rInscriere.REGISTRATIONID & "). "
                                    flHasNoQuota = False
                                End If
                            End If
                        End If
                    End If
                End If
            Next rInscriereXUAT
            If flHasNoQuota = True Then
                If sumNumitor > 0 And sumNumarator > 0 Then
                    If sumNumitor <> sumNumarator Then
                        ' The unit is named by its IDENTIFIER, with the unreduced computed sum.
                        Mesaj &= "Suma cotelor actuale aferente dreptului de proprietate al unitatii individuale U" & rUAT.IDENTIFIER & " ce face obiectul inscrierii in cartea funciara este diferita 1/1.(suma calculata=" & sumNumarator & "/" & sumNumitor & "). "
                    End If

                End If
            End If

        Next rUAT
        ' Land, building and unit findings are packed into the single text slot, so ERR58 raises
        ' one combined entry at most.
        If Mesaj <> "" Then
            ReDim Preserve Result(Result.Length + 1)
            Result(0) = "false"
            Result(Result.Length - 1) = Mesaj
            Result(Result.Length - 2) = ""
        End If
        Return Result
    End Function
#End Region
End Class
