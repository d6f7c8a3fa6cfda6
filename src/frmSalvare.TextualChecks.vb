' Runs text-level consistency checks on the cadastral data held in _cgfile and turns each failing
' check into a message for the user. esteTextualValid calls a fixed sequence of validare* helpers.
' Each helper returns a String array: element 0 is "true" or "false", and the remaining elements
' identify the offending items, either one index per item or index/label pairs. Errors (level 0)
' and warnings (level 1) are reported through AddError, and several error checks also append a
' ValidationError to _errors. NomenclatorValidation does the same for nomenclator codes.
Imports System.Windows.Forms
Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result starts as True and is overwritten by the return value of every AddError call. It
    ''' therefore ends as whatever the last AddError returned, or True when no check reported
    ''' anything. The checks run in a fixed order, so messages come out grouped by check.
    ''' </summary>
    Public Function esteTextualValid() As Boolean
        esteTextualValid = True

        Dim i As Int16
        Dim b() As String
        b = validareSumaParceleCuTeren()
        ' b(1) onward holds immovable indices; Int converts each one before ExtractImmNamefromList
        ' resolves it to a display name. For example, {"false","0","2"} produces two messages, one
        ' for immovable 0 and one for immovable 2.
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Eroare", 0, "Suma suprafetelor parcelelor pentru terenul " & ExtractImmNamefromList(Int(b(i))) & " este diferita de suprafata terenului", "Corectati suprafata parcelelor pentru a fi egala cu suprafata terenului")
                ' Alongside the AddError message, a ValidationError with the same text is kept in
                ' _errors, tagged with the object kind (Parcel here) and the scope "All".
                _errors.Add(New ValidationError(ValidationError.ReferenceObject.Parcel, "All", 0, "Suma suprafetelor parcelelor pentru terenul " & ExtractImmNamefromList(Int(b(i))) & " este diferita de suprafata terenului", "Corectati suprafata parcelelor pentru a fi egala cu suprafata terenului", True))
            Next
        End If
        b = validareSumaCladiriCuTeren()
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Eroare", 0, "Suma suprafetelor cladirilor pentru terenul " & ExtractImmNamefromList(Int(b(i))) & " este mai mare decat suprafata terenului", "Corectati suprafata cladirilor astfel incat sa fie mai mica sau egala cu suprafata terenului")
                _errors.Add(New ValidationError(ValidationError.ReferenceObject.Building, "All", 0, "Suma suprafetelor cladirilor pentru terenul " & ExtractImmNamefromList(Int(b(i))) & " este mai mare decat suprafata terenului", "Corectati suprafata cladirilor astfel incat sa fie mai mica sau egala cu suprafata terenului", True))
            Next
        End If
        ' This check and the UAT check return a single Boolean, so each adds at most one message
        ' however many immovables are involved.
        If Not validareTerenNouCuTerenVechi() Then
            esteTextualValid = AddError("Eroare", 0, "Suma suprafetelor imobilelor noi trebuie sa fie egala cu suprafata imobilelor vechi", "Corectati suprafata imobilelor noi astfel incat sa fie egala cu suprafata imobilului vechi")
            _errors.Add(New ValidationError(ValidationError.ReferenceObject.Land, "All", 0, "Suma suprafetelor imobilelor noi trebuie sa fie egala cu suprafata imobilelor vechi", "Corectati suprafata imobilelor noi astfel incat sa fie egala cu suprafata imobilului vechi", True))
        End If

        If Not validareUAT() Then
            esteTextualValid = AddError("Eroare", 0, "UAT-ul imobilelor trebuie sa fie acelasi pentru toate imobilele implicate in operatiunea cadastrala selectata", "Corectati UAT-ul introdus gresit")
            _errors.Add(New ValidationError(ValidationError.ReferenceObject.Address, "All", 0, "UAT-ul imobilelor trebuie sa fie acelasi pentru toate imobilele implicate in operatiunea cadastrala selectata", "Corectati UAT-ul introdus gresit", True))

        End If
        b = validareAdresaTeren()
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Eroare", 0, "Nu ati completat adresa imobilului " & ExtractImmNamefromList(Int(b(i))), "Completati adresa avand minim judetul si UAT-ul")
                ' Unlike the other _errors entries, this one stores the immovable index where the
                ' others pass 0.
                _errors.Add(New ValidationError(ValidationError.ReferenceObject.Address, "All", Int(b(i)), "Nu ati completat adresa imobilului " & ExtractImmNamefromList(Int(b(i))), "Completati adresa avand minim judetul si unitatea administrativ teritoriala completata.", True))
            Next
        End If

        b = validareParcelaTerenCoor()
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Eroare", 0, "Nu ati completat datele despre parcele pentru Terenul " & ExtractImmNamefromList(Int(b(i))) & ", introdus prin coordonate", "Pentru Terenul introdus (prin coordonate) trebuie sa completati cel putin o parcela")
                ' This entry uses the scope "New" rather than "All".
                _errors.Add(New ValidationError(ValidationError.ReferenceObject.Parcel, "New", Int(b(i)), "Nu ati completat datele despre parcele pentru Terenul " & ExtractImmNamefromList(Int(b(i))) & ", introdus prin coordonate", "Pentru Terenul introdus (prin coordonate) trebuie sa completati cel putin o parcela", True))
            Next
        End If

        ' This check and every check after it only call AddError; none of them adds anything to
        ' _errors.
        b = validareNrCoordonate("imobil")
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Eroare", 0, "Ati introdus doar doua puncte de coordonate pentru terenul " & ExtractImmNamefromList(Int(b(i))), "Introduceti cel putin 3 puncte pe contur")
            Next
        End If

        b = validareNrCoordonate("cladire")
        If b(0) = "false" Then
            ' Building results come in pairs: b(i) is the immovable index and b(i+1) is the
            ' building label. The loop therefore steps by 2, and the helper must return an even
            ' number of entries after the flag, otherwise b(i+1) falls outside the array.
            For i = 1 To b.Length - 1 Step 2
                esteTextualValid = AddError("Eroare", 0, "Ati introdus doar doua puncte de coordonate pentru cladirea " & b(i + 1) & " din terenul " & ExtractImmNamefromList(Int(b(i))), "Introduceti cel putin 3 puncte pe contur")
            Next
        End If
        b = validareValImpozit()
        If b(0) = "false" Then
            For i = 1 To b.Length - 1 Step 2
                ' Level 1 together with the "Avertizare" label marks a warning rather than an
                ' error.
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat valoarea de impozitare a parcelei cu numarul " & b(i + 1) & " din terenul " & ExtractImmNamefromList(Int(b(i))), "Completati valoarea de impozitare daca informatia este disponibila")
            Next
        End If
        b = validareSupActe("teren")
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat suprafata din acte(teren) pentru imobilul " & ExtractImmNamefromList(Int(b(i))), "Completati suprafata din acte")
            Next
        End If
        b = validareSupActe("cladire")
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat suprafata din acte(cladiri) pentru imobilul " & ExtractImmNamefromList(Int(b(i))), "Completati suprafata din acte")
            Next
        End If
        b = validareSupActe("TOTALAREA")
        If b(0) = "false" Then
            For i = 1 To b.Length - 1 Step 2
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat suprafata desfasurata a constructiei " & b(i + 1) & " din terenul " & ExtractImmNamefromList(Int(b(i))), "Completati suprafata desfasurata a constructiei daca informatia este disponibila")
            Next
        End If
        b = validareSupActe("TAXVALUE")
        If b(0) = "false" Then
            For i = 1 To b.Length - 1 Step 2
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat valoarea de impozitare  a constructiei " & b(i + 1) & " din terenul " & ExtractImmNamefromList(Int(b(i))), "Completati valoarea de impozitare daca informatia este disponibila")
            Next
        End If
        ' True selects natural persons (CNP) and False selects legal entities (CUI). Here b(i) is
        ' put into the message as is, without going through ExtractImmNamefromList.
        b = validareTextPersoana(True)
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat CNP-ul persoanei " & b(i), "Completati CNP-ul")
            Next
        End If
        b = validareTextPersoana(False)
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Avertizare", 1, "Nu ati completat codul CUI al persoanei juridice " & b(i), "Completati codul CUI al persoanei juridice")
            Next
        End If
        b = validareSupDecTeren()
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                ' The entry b(i) is appended after an opening parenthesis in the message text, and
                ' the closing parenthesis begins the second text argument.
                esteTextualValid = AddError("Avertizare", 1, "Atentie suprafetele masurate aduse sunt nu sunt rotunjite la mp (" + b(i), _
                                            "). Valoare suprafetei masurate se exprima in mp.")
            Next
        End If

        b = validareSupDecConst()
        If b(0) = "false" Then
            For i = 1 To b.Length - 1
                esteTextualValid = AddError("Avertizare", 1, "Atentie suprafetele masurate aduse sunt nu sunt rotunjite la mp (" + b(i), _
                                            "). Valoare suprafetei masurate se exprima in mp.")
            Next
        End If
    End Function

    ''' <summary>
    ''' Flags land rows whose MEASUREDAREA has a fractional part, since any nonzero difference from
    ''' the rounded value counts. For example, 120.5 rounds to 120, leaving 0.5, so the row is
    ''' flagged; 120.0 leaves 0 and passes. Each flagged row adds one "Teren" entry, so two flagged
    ''' rows give {"false","Teren","Teren"}.
    ''' </summary>
    Private Function validareSupDecTeren() As String()
        Dim suprafer(0) As String
        suprafer(0) = "true"
        For Each rand As CGXML.LandRow In _cgfile.Land
            If Math.Abs(Math.Round(rand.MEASUREDAREA) - rand.MEASUREDAREA) > 0 Then
                ' ReDim Preserve to suprafer.Length adds exactly one slot and keeps the existing
                ' entries; the new slot is then filled through Length - 1.
                ReDim _
                 Preserve suprafer _
                 (suprafer.Length)
                suprafer(0) = "false"
                suprafer(suprafer.Length - 1) = "Teren"
            End If
        Next

        Return suprafer
    End Function

    ''' <summary>
    ''' Applies the same fractional-area test to building rows, but labels each flagged entry with
    ''' the building number.
    ''' </summary>
    Private Function validareSupDecConst() As String()
        Dim suprafer(0) As String
        suprafer(0) = "true"
        For Each rand As CGXML.BuildingRow In _cgfile.Building
            If Math.Abs(Math.Round(rand.MEASUREDAREA) - rand.MEASUREDAREA) > 0 Then
                ReDim _
                 Preserve suprafer _
                 (suprafer.Length)
                suprafer(0) = "false"
                ' The new slot starts as Nothing, and VB string concatenation treats Nothing as
                ' empty. For building 3, += therefore yields "Constructie C3 ", including the
                ' trailing space.
                suprafer(suprafer.Length - 1) += "Constructie C" + rand.BUILDNO.ToString + " "
            End If
        Next

        Return suprafer
    End Function

    ''' <summary>
    ''' Reports one error for each pair returned by validareValoriNomenclator. As with
    ''' esteTextualValid, the result is the last AddError return value, or True if nothing was
    ''' reported.
    ''' </summary>
    Public Function NomenclatorValidation() As Boolean
        NomenclatorValidation = True
        Dim i As Int16
        Dim b() As String
        b = validareValoriNomenclator()
        If b(0) = "false" Then
            ' Starting at 2 with step 2 reads only the even indices 2, 4, and so on; b(1), b(3)
            ' and the other odd slots never appear in the message. For example,
            ' {"false","x","A","y","B"} gives two messages, one quoting A and one quoting B.
            For i = 2 To b.Length - 1 Step 2
                NomenclatorValidation = AddError("Eroare", 0, "Codurile nomenclatoarelor sunt incorecte. (" & b(i) & ")", "Completati corect codurile nomenclatoarelor")
            Next
        End If
    End Function
End Class
