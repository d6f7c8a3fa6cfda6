''' <summary>
''' frmSalvare.ValidateforSave with the shipped rule file and nomenclator, run silent as
''' frmIndexAlfabetic.CheckValid runs it.
''' </summary>
Public Class ValidationTests

    ''' <summary>Validates the file and returns the list the form fills.</summary>
    Private Shared Function Valideaza(ByVal cg As CGXML, ByRef rezultat As Boolean) As ListView
        ' The form works from the shared settings and nomenclator in modMain, so both are loaded
        ' before every validation.
        modMain.GetSettings()
        modMain.ReadNomenclator()
        Dim f As New frmSalvare()
        f.CGFILE = cg
        f.silent = True
        rezultat = f.ValidateforSave()
        ' Find searches nested controls too, and (0) throws if the form has no control named
        ' lstErrors.
        Return CType(f.Controls.Find("lstErrors", True)(0), ListView)
    End Function

    Private Shared Function Erori(ByVal lista As ListView) As List(Of String)
        ' Group 0 holds the errors, and each message text sits in the second column, SubItems(1).
        Return (From it As ListViewItem In lista.Groups(0).Items Select it.SubItems(1).Text).ToList()
    End Function

    <Fact>
    Public Sub CorrectFilePasses()
        Dim rezultat As Boolean
        Dim lista As ListView = Valideaza(CgxmlFileTests.ReadFile("Imobil1.CGXML"), rezultat)
        Assert.Empty(Erori(lista))
        Assert.True(rezultat)
        ' Every rule of the flow ran: a rule that throws leaves an "ATENTIE" line.
        Assert.DoesNotContain(lista.Items.Cast(Of ListViewItem)(), Function(it) it.Text = "ATENTIE")
        ' Even a correct file gets this parcel-tax message in group 1, so lines in group 1 do not
        ' make the validation fail.
        Assert.Contains(lista.Groups(1).Items.Cast(Of ListViewItem)(), Function(it) it.SubItems(1).Text.StartsWith("Nu ati completat valoarea de impozitare a parcelei"))
    End Sub

    <Theory>
    <InlineData("adresa", "Terenul nu are adresa completata")>
    <InlineData("cladire", "Constructia C1 nu se afla in interiorul terenului")>
    <InlineData("contur", "Poligonul Teren se intersecteaza cu el insusi in punctul 585010 ,")>
    <InlineData("cnp", "CNP/CUI incorect (CNP-ul persoanei PERSONID=1 nu este corect (CNP-ul nu este valid. Cifra de control incorecta.")>
    <InlineData("nomenclator", "Codurile nomenclatoarelor sunt incorecte. (Nu exista codul 'Tip Strada' apartinand adresei in cadrul nomenclatoarelor.(STREETTYPE=UITA)")>
    <InlineData("cnpdublu", "Acelasi CNP/CUI apare la persoane diferite (Persoana Ion Popescu")>
    Public Sub BrokenFileFindsItsError(ByVal caz As String, ByVal mesaj As String)
        ' Each case starts from the correct file and breaks a single thing, so the expected
        ' message comes from that change alone.
        Dim cg As CGXML = CgxmlFileTests.ReadFile("Imobil1.CGXML")
        Select Case caz
            Case "adresa" : cg.Land(0).SetADDRESSIDNull()
            Case "cladire"
                ' Moving every building point 100 to the right in X keeps the building's shape but
                ' places it outside the land.
                For Each p As CGXML.PointsRow In cg.Points.Where(Function(r) Not r.IsBUILDINGIDNull)
                    p.X += 100
                Next
            ' Setting points 2 and 3 to X 585000 and 585020 makes the land outline cross itself,
            ' and the expected message gives the crossing at X 585010.
            Case "contur" : cg.Points(2).X = 585000 : cg.Points(3).X = 585020
            ' The expected message reports an incorrect control digit for this 13-digit code.
            Case "cnp" : cg.Person(0).IDCODE = "1800101125780"
            Case "nomenclator" : cg.Address(0).STREETTYPE = "UITA"
            ' Copying person 0's code to person 1 gives two different persons the same code.
            Case "cnpdublu" : cg.Person(1).IDCODE = cg.Person(0).IDCODE
        End Select
        Dim rezultat As Boolean
        Dim gasite As List(Of String) = Erori(Valideaza(cg, rezultat))
        Assert.False(rezultat)
        ' A substring match is used because each message continues past the expected text, as the
        ' unclosed parentheses show.
        Assert.Contains(gasite, Function(e) e.Contains(mesaj))
    End Sub

    ''' <summary>
    ''' The textual checks report a land without an address once, and a land drawn by coordinates
    ''' without parcels as missing its parcels.
    ''' </summary>
    <Fact>
    Public Sub TextualChecksTellAMissingAddressFromMissingParcels()
        For Each caz As String In {"adresa", "parcele"}
            Dim cg As CGXML = CgxmlFileTests.ReadFile("Imobil1.CGXML")
            ' Clearing the Parcel table removes every parcel while the land keeps its points.
            If caz = "adresa" Then cg.Land(0).SetADDRESSIDNull() Else cg.Parcel.Clear()
            Dim f As New frmSalvare()
            f.CGFILE = cg
            ' The textual checks run here on their own, so the form is first given an empty error
            ' list.
            f.ValidationErrors = New List(Of ValidationError)
            f.esteTextualValid()
            Dim gasite As List(Of String) = Erori(CType(f.Controls.Find("lstErrors", True)(0), ListView))
            ' A land without an address must be reported exactly once, and the parcel case must
            ' not report a missing address at all.
            Assert.Equal(If(caz = "adresa", 1, 0), gasite.Where(Function(e) e.StartsWith("Nu ati completat adresa")).Count)
            ' Comparing the booleans means the missing-parcels message must appear in the parcel
            ' case and only there.
            Assert.Equal(caz = "parcele", gasite.Any(Function(e) e.StartsWith("Nu ati completat datele despre parcele")))
        Next
    End Sub

    <Fact>
    Public Sub IsAlphaNumNeedsALetterOrDigit()
        ' One letter or digit is enough, even when punctuation and spaces surround it.
        For Each text As String In New String() {"Casa de locuit, P+1", "12/100", "123.45", "C1"}
            Assert.True(frmSalvare.IsAlphaNum(text), text)
        Next
        ' Empty, Nothing, whitespace-only and punctuation-only inputs all return False instead of
        ' throwing.
        For Each text As String In New String() {"", Nothing, " ", "-/."}
            Assert.False(frmSalvare.IsAlphaNum(text), text)
        Next
    End Sub
End Class
