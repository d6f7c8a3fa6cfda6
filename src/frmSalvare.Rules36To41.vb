' Runs the form's validation rules ERR36 through ERR41 over the loaded _cgfile dataset and reports
' each finding through AddError. Each public ERRnn method reads TipValidare, Mesaj and Sugestie
' from the first fValidariCp.Validari row with its code and calls a private check. It then makes
' one AddError call per finding: a warning with level 1 when TipValidare is True, otherwise an
' error with level 0. Most checks return a String array whose element 0 is "true" or "false" and
' whose later elements are IDs, numbers or finished messages, grown one slot per finding with
' ReDim Preserve. Area limits come from the first fValidariCp.DiferenteSuprafete row, as
' percentages of the legal area.
Imports GenerareCG.CGXML
Imports GenerareCG.modMain
Imports GenerareCG.clsInterogari
Partial Public Class frmSalvare
    Inherits Form

    ''' <summary>
    ''' Flags each land whose measured area differs from its legal area by an amount inside the band
    ''' from DiferentaMinima to DiferentaMaxima percent of the legal area, both ends included.
    ''' Example: legal 1000 with limits 1 and 5 flags any difference from 10 to 50 in either
    ''' direction, so 960 or 1040 is flagged while 1060 is not.
    ''' </summary>
    Private Function validareProcentTotalLegalArea2() As String()
        Dim strErr(0) As String
        strErr(0) = "true"
        For Each land As CGXML.LandRow In _cgfile.Land
            ' Lands with no legal area are skipped, so they can never be flagged.
            If IsDBNull(land("PARCELLEGALAREA")) Then
            Else
                If Not land("ISNEW") Then
                    ' Existing lands total their parcels' areas; parcels with a null MEASUREDAREA
                    ' add nothing, so a land with no measured parcels compares 0 with its legal
                    ' area.
                    Dim x As Double = 0
                    Dim parcRows = _cgfile.Parcel.Select("LANDID=" & land("LANDID"))
                    For Each r In parcRows
                        If Not CType(r, CGXML.ParcelRow).IsMEASUREDAREANull Then
                            x += r("MEASUREDAREA")
                        End If
                    Next
                    ' And does not short-circuit, so both bounds are always evaluated; the land is
                    ' listed only when the absolute difference satisfies both.
                    If (fValidariCp.DiferenteSuprafete(0).DiferentaMinima / 100) * land("PARCELLEGALAREA") <= Math.Abs(x - land("PARCELLEGALAREA")) And Math.Abs(x - land("PARCELLEGALAREA")) <= (fValidariCp.DiferenteSuprafete(0).DiferentaMaxima / 100) * land("PARCELLEGALAREA") Then
                        ' Growing by one keeps index 0 for the status flag and puts the land ID in
                        ' the new last slot.
                        ReDim Preserve strErr(strErr.Length)
                        strErr(0) = "false"
                        strErr(strErr.Length - 1) = land("LANDID")

                    End If
                Else
                    ' New lands use the land row's own MEASUREDAREA instead of a parcel total.
                    If (fValidariCp.DiferenteSuprafete(0).DiferentaMinima / 100) * land("PARCELLEGALAREA") <= Math.Abs(land("MEASUREDAREA") - land("PARCELLEGALAREA")) And Math.Abs(land("MEASUREDAREA") - land("PARCELLEGALAREA")) <= (fValidariCp.DiferenteSuprafete(0).DiferentaMaxima / 100) * land("PARCELLEGALAREA") Then
                        ReDim Preserve strErr(strErr.Length)
                        strErr(0) = "false"
                        strErr(strErr.Length - 1) = land("LANDID")
                    End If
                End If
            End If
        Next
        Return strErr
    End Function
    ''' <summary>
    ''' Reports lands whose measured area falls short of the legal area by more than DiferentaMaxima
    ''' percent. Replace swaps every "5" character in the message template for the configured
    ''' maximum, and each land ID goes through Int and ExtractImmNamefromList to get the name shown
    ''' in brackets.
    ''' </summary>
    Public Sub ERR36()
        ' Select(...)(0) takes the first matching rule row; with no ERR36 row the index throws
        ' before any check runs.
        Dim TipValidare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR36'")(0)("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR36'")(0)("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR36'")(0)("Sugestie")
        Dim err = validareProcentTotalLegalArea3()
        If err(0) = "false" Then
            If TipValidare Then
                For i As Int16 = 1 To err.Length - 1
                    AddError("Avertizare", 1, Replace(Mesaj, 5, fValidariCp.DiferenteSuprafete(0).DiferentaMaxima) & " (" & ExtractImmNamefromList(Int(err(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To err.Length - 1
                    AddError("Eroare", 0, Replace(Mesaj, 5, fValidariCp.DiferenteSuprafete(0).DiferentaMaxima) & " (" & ExtractImmNamefromList(Int(err(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags only shortfalls: a land is listed when measured minus legal is strictly below minus
    ''' DiferentaMaxima percent of the legal area. Example: legal 1000 and maximum 5 give a limit of
    ''' -50, so measured 949 is flagged, 950 is not, and an excess such as 1200 is never flagged
    ''' here.
    ''' </summary>
    Private Function validareProcentTotalLegalArea3() As String()
        Dim strErr(0) As String
        strErr(0) = "true"
        For Each land As CGXML.LandRow In _cgfile.Land
            If IsDBNull(land("PARCELLEGALAREA")) Then
            Else
                If Not land("ISNEW") Then
                    Dim x As Double = 0
                    Dim parcRows = _cgfile.Parcel.Select("LANDID=" & land("LANDID"))
                    For Each r In parcRows
                        If Not CType(r, CGXML.ParcelRow).IsMEASUREDAREANull Then
                            x += r("MEASUREDAREA")
                        End If
                    Next
                    If x - land("PARCELLEGALAREA") < (-fValidariCp.DiferenteSuprafete(0).DiferentaMaxima / 100) * land("PARCELLEGALAREA") Then
                        ReDim Preserve strErr(strErr.Length)
                        strErr(0) = "false"
                        strErr(strErr.Length - 1) = land("LANDID")

                    End If
                Else
                    ' The same strict limit applies to new lands, using their own measured area.
                    If land("MEASUREDAREA") - land("PARCELLEGALAREA") < (-fValidariCp.DiferenteSuprafete(0).DiferentaMaxima / 100) * land("PARCELLEGALAREA") Then
                        ReDim Preserve strErr(strErr.Length)
                        strErr(0) = "false"
                        strErr(strErr.Length - 1) = land("LANDID")
                    End If
                End If
            End If
        Next
        Return strErr
    End Function
    ''' <summary>
    ''' Each entry from ValidareSumaPartiComune is already a complete message, so Mesaj is read but
    ''' findings are reported as returned.
    ''' </summary>
    Public Sub ERR37()
        Dim TipValidare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR37'")(0)("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR37'")(0)("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR37'")(0)("Sugestie")
        Dim err = ValidareSumaPartiComune()
        If err(0) = "false" Then
            If TipValidare Then
                For i As Int16 = 1 To err.Length - 1
                    AddError("Avertizare", 1, err(i), Sugestie)
                Next
            Else
                For i As Int16 = 1 To err.Length - 1
                    AddError("Eroare", 0, err(i), Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks that the common-part quotas of the units in each building with a non-null IUNO add up
    ''' to 100%. Fraction quotas "a/b" add a/b, percentage quotas add the value divided by 100, and
    ''' any other COMMONPARTSTYPE is counted in nrMp instead. Buildings are reached through their
    ''' land, so one whose LANDID matches no land row is not checked.
    ''' </summary>
    Private Function ValidareSumaPartiComune() As String()
        Dim strErr(0) As String
        strErr(0) = "true"
        Dim parti() As String
        For Each land As CGXML.LandRow In _cgfile.Land.Rows
            For Each build As CGXML.BuildingRow In _cgfile.Building.Select("LANDID=" & land.LANDID)
                If Not build.IsIUNONull Then
                    Dim suma As Double = 0
                    Dim nrMp As Integer = 0
                    For Each iu As DataRow In _cgfile.IU.Select("BUILDINGID=" & build.BUILDINGID)
                        ' A unit with no quota gets its own message and adds nothing to the sum,
                        ' so its building may also get the "not 100%" message.
                        If IsDBNull(iu("COMMONPARTSAREA")) Then
                            ReDim Preserve strErr(strErr.Length)
                            strErr(0) = "false"
                            strErr(strErr.Length - 1) = "Nu ati completat cota parti comune pentru unitatea individuala " & iu("APNO")
                        ElseIf iu("COMMONPARTSTYPE") = "FRACTION_QUOTA" Then
                            parti = Split(iu("COMMONPARTSAREA"), "/")
                            ' Malformed fractions such as "1/2/3" or "a/4" are skipped silently;
                            ' "1/0" divides to Infinity as a Double, which then fails the 100%
                            ' test.
                            If parti.Length = 2 AndAlso (IsNumeric(parti(0)) And IsNumeric(parti(1))) Then
                                suma += CDbl(parti(0)) / CDbl(parti(1))
                            End If
                        ElseIf iu("COMMONPARTSTYPE") = "PERCENTAGE_QUOTA" Then
                            ' Empty or non-numeric percentages are ignored rather than reported.
                            If iu("COMMONPARTSAREA").ToString <> "" AndAlso IsNumeric(iu("COMMONPARTSAREA")) Then
                                suma += iu("COMMONPARTSAREA") / 100
                            End If
                        Else
                            nrMp += 1
                        End If
                    Next
                    ' The square-metre message needs at least two units, all of another type; a
                    ' single such unit leaves the sum at 0 and falls through to the "not 100%"
                    ' message, and in a mixed building those units simply add 0.
                    If nrMp > 1 And nrMp = _cgfile.IU.Select("BUILDINGID=" & build.BUILDINGID).Length Then
                        ReDim Preserve strErr(strErr.Length)
                        strErr(0) = "false"
                        strErr(strErr.Length - 1) = "Cota partilor comune este exprimata in mp pentru constructia C" & build.BUILDNO & "."
                    ElseIf CDbl(FormatNumber(suma, 2)) = 1 Then
                        ' Writing "true" only when no earlier finding exists keeps the status
                        ' "false" once any building has failed.
                        If Not strErr(0) = "false" Then
                            strErr(0) = "true"
                        End If
                    Else
                        ReDim Preserve strErr(strErr.Length)
                        strErr(0) = "false"
                        strErr(strErr.Length - 1) = "Suma partilor comune nu este 100% pentru constructia C" & build.BUILDNO & "."
                    End If
                End If
            Next
        Next
        Return strErr
    End Function
    Public Sub ERR38()
        Dim TipValidare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR38'")(0)("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR38'")(0)("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR38'")(0)("Sugestie")
        Dim err = VerificareAdresa()
        If err(0) = "false" Then
            If TipValidare Then
                For i As Int16 = 1 To err.Length - 1
                    ' The warning text appends the person ID, like the error text below.
                    AddError("Avertizare", 1, Mesaj & err(i), Sugestie)
                Next
            Else
                For i As Int16 = 1 To err.Length - 1
                    AddError("Eroare", 0, Mesaj & err(i), Sugestie)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists the PERSONID of every person with no address or whose address has a null SIRSUP.
    ''' OrElse skips the lookup when ADDRESSID is null; a non-null ADDRESSID with no Address row
    ''' makes FindByADDRESSID return Nothing, and the property access then throws.
    ''' </summary>
    Private Function VerificareAdresa() As String()
        Dim strErr(0) As String
        strErr(0) = "true"
        For Each pers As CGXML.PersonRow In _cgfile.Person.Rows
            If pers.IsADDRESSIDNull OrElse _cgfile.Address.FindByADDRESSID(pers.ADDRESSID).IsSIRSUPNull Then

                ReDim Preserve strErr(strErr.Length)
                strErr(0) = "false"
                strErr(strErr.Length - 1) = pers.PERSONID
            End If
        Next
        Return strErr
    End Function
    ''' <summary>
    ''' Both the message and the suggestion get the parcel number appended after a space.
    ''' </summary>
    Public Sub ERR39()
        Dim TipValidare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR39'")(0)("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR39'")(0)("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR39'")(0)("Sugestie")
        Dim err = VerificareCatParcela()
        If err(0) = "false" Then
            If TipValidare Then
                For i As Int16 = 1 To err.Length - 1
                    AddError("Avertizare", 1, Mesaj & " " & err(i), Sugestie & " " & err(i))
                Next
            Else
                For i As Int16 = 1 To err.Length - 1
                    AddError("Eroare", 0, Mesaj & " " & err(i), Sugestie & " " & err(i))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags each parcel whose USECATEGORY does not match exactly one item of the USECAT dictionary
    ''' in _nomenclator; no match and duplicate dictionary items are both reported, by parcel
    ''' NUMBER.
    ''' </summary>
    Private Function VerificareCatParcela() As String()
        Dim strErr(0) As String
        ' The dictionary table is copied once per call, before the parcel loop.
        Dim dtNomenc As DataTable = _nomenclator.Tables("Dictionary").Copy
        strErr(0) = "true"
        For Each par As CGXML.ParcelRow In _cgfile.Parcel.Rows
            ' Single quotes are doubled so a category containing an apostrophe stays a valid
            ' quoted literal in the Select filter expression.
            If dtNomenc.Select("DICTIONARYCODE= 'USECAT' AND DICTIONARYITEMCODE = '" & Replace(par.USECATEGORY, "'", "''") & "'").Length <> 1 Then
                ReDim Preserve strErr(strErr.Length)
                strErr(0) = "false"
                strErr(strErr.Length - 1) = par.NUMBER
            End If
        Next
        Return strErr
    End Function
    ''' <summary>
    ''' Reports at most one message in total, not one per land.
    ''' </summary>
    Public Sub ERR40()
        Dim TipValidare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR40'")(0)("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR40'")(0)("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR40'")(0)("Sugestie")

        If Not VerificareImobile() Then
            If TipValidare Then
                AddError("Avertizare", 1, Mesaj, Sugestie)

            Else
                AddError("Eroare", 0, Mesaj, Sugestie)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the counts of new and existing lands are equal. Example: two existing
    ''' lands and one new land give 1 &lt;&gt; 2 and False; an empty Land table gives 0 = 0 and
    ''' True.
    ''' </summary>
    Private Function VerificareImobile() As Boolean
        Dim oldlandCount As Integer = 0
        Dim newlandCount As Integer = 0
        For Each land As DataRow In _cgfile.Land.Rows
            If CBool(land("ISNEW")) Then
                newlandCount += 1
            Else
                oldlandCount += 1
            End If
        Next
        If newlandCount <> oldlandCount Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads findings from validareLocalitateConstLocalitateImm in pairs after index 0: the first
    ''' of each pair goes through Int and ExtractImmNamefromList, and the second is placed before "
    ''' din " and that name in the message.
    ''' </summary>
    Public Sub ERR41()
        Dim TipValidare As Boolean = fValidariCp.Validari.Select("CodValidare='ERR41'")(0)("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR41'")(0)("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR41'")(0)("Sugestie")
        Dim err = validareLocalitateConstLocalitateImm()
        If err(0) = "false" Then
            If TipValidare Then
                ' Step 2 needs an even number of entries after the status; an odd count would make
                ' err(i + 1) index past the end of the array.
                For i As Int16 = 1 To err.Length - 1 Step 2
                    AddError("Avertizare", 1, Mesaj & " (" & err(i + 1) & " din " & ExtractImmNamefromList(Int(err(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To err.Length - 1 Step 2
                    AddError("Eroare", 0, Mesaj & " (" & err(i + 1) & " din " & ExtractImmNamefromList(Int(err(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub

End Class
