''' <summary>
''' The editing dialogs' save paths, driven as a user does: fill the controls, press OK.
''' </summary>
Public Class DialogTests

    ''' <summary>The main window the dialogs read as frmMain, on the sample file's land.</summary>
    Friend Shared Function Setup() As frmMain
        ' Settings and the nomenclator are loaded before the sample file is read. The window
        ' returned is the project's My.Forms default instance, so every test that calls Setup
        ' shares that one frmMain. Its currentlandid is set to 1, which is where the LANDID 1
        ' asserts below come from.
        modMain.GetSettings()
        modMain.ReadNomenclator()
        modMain._cgfile = CgxmlFileTests.ReadFile("Imobil1.CGXML")
        Dim main As frmMain = Global.GenerareCG.My.MyProject.Forms.frmMain
        main.currentlandid = 1
        Return main
    End Function

    ''' <summary>Runs act on the first shown form of type T, once (for a dialog opened modally).</summary>
    Friend Shared Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        ' A WinForms timer ticks on the UI thread, including inside the message loop of a modal
        ' ShowDialog. That lets it reach a dialog that a PerformClick opened and that has not yet
        ' returned.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Return
                                   ' The timer is stopped and disposed before act runs, so act
                                   ' runs only once. Otherwise the timer could tick again while
                                   ' act pumps its own modal loops.
                                   timer.Stop()
                                   timer.Dispose()
                                   act(f)
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub LandDialogFillsANewLand()
        Dim main As frmMain = Setup()
        Using f As New frmImobil
            f.Show(main)
            f.txtCADGENNO.Text = "2002"
            f.txtTAXVALUE.Text = "1500"
            f.chkEnclosed.CheckState = CheckState.Checked
            f.chkCoArea.CheckState = CheckState.Unchecked
            ' On a non-modal Show, PerformClick runs the OK handler synchronously, so DialogResult
            ' and the row can be checked on the next line.
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            ' No existing land was given to the dialog, so it works on a new one.
            Assert.True(f._isnew)
            Assert.Equal("2002", f._currentland.CADGENNO)
            Assert.Equal(1500.0, f._currentland.TAXVALUE)
            Assert.True(f._currentland.ENCLOSED)
            Assert.False(f._currentland.COAREA)
        End Using
    End Sub

    <Fact>
    Public Sub ParcelDialogNumbersAndFillsAParcel()
        Dim main As frmMain = Setup()
        Using f As New frmParcela
            f.Show(main)
            ' The number is filled in before any input. The sample holds one parcel, so the next
            ' number is 2.
            Assert.Equal("2", f.txtNumber.Text)
            f.txtMeasuredArea.Text = "120.5"
            f.cmbUseCategory.SelectedValue = "A"
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            ' The dialog builds currentParcel but does not add it. The test adds the row itself so
            ' that the Select on NUMBER=2 finds it.
            _cgfile.Parcel.AddParcelRow(f.currentParcel)
        End Using
        Dim parcela As CGXML.ParcelRow = _cgfile.Parcel.Select("NUMBER=2")(0)
        Assert.Equal(120.5, parcela.MEASUREDAREA)
        Assert.Equal("A", parcela.USECATEGORY)
        ' LANDID comes from the currentlandid that Setup set on the main window.
        Assert.Equal(1, parcela.LANDID)
    End Sub

    <Fact>
    Public Sub UnitDialogNumbersUnitsPerBuilding()
        Dim main As frmMain = Setup()
        ' A second building with no unit yet: its first unit is number 1, not MAX+1 of nothing.
        Dim cladire As CGXML.BuildingRow = _cgfile.Building.NewBuildingRow
        cladire.LANDID = 1
        cladire.BUILDNO = 2
        ' The unit dialog derives its CADGENNO from this building code, as asserted at the end of
        ' the loop.
        cladire.CADGENNO = "1001-C2"
        _cgfile.Building.AddBuildingRow(cladire)
        ' The first pass uses sample building 1, which already has units. The second pass uses the
        ' new building, which has none.
        For Each cladireId As Integer In New Integer() {1, cladire.BUILDINGID}
            Using f As New frmApartament
                f.currentBuildingID = cladireId
                f.Show(main)
                f.txtSupMasurataSol.Text = "60"
                f.txtSupUtila.Text = "50"
                f.txtRoomNo.Text = "2"
                f.txtApNo.Text = "7"
                f.txtNotes.Text = "apartament"
                f.cmdOk.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
                _cgfile.IU.AddIURow(f.currentIndunit)
            End Using
        Next
        ' Building 1 starts with two units, so its new unit is 3. The value is compared as 3L
        ' because the boxed column value must match the column's Long type.
        Assert.Equal(3L, _cgfile.IU.Select("BUILDINGID=1", "IDENTIFIER DESC")(0).Item("IDENTIFIER"))
        Dim unitate As CGXML.IURow = _cgfile.IU.Select("BUILDINGID=" & cladire.BUILDINGID)(0)
        Assert.Equal(1L, unitate.IDENTIFIER)
        ' The unit code is the building's "1001-C2" followed by "-U" and the unit's identifier 1.
        Assert.Equal("1001-C2-U1", unitate.CADGENNO)
        ' TOTALAREA takes the useful area (50), not the measured area on the ground (60).
        Assert.Equal(50.0, unitate.TOTALAREA)
        ' The only unit of its building takes a new section: its own old one is no conflict.
        unitate.SECTION = "A"
        Using f As New frmApartament
            f.currentBuildingID = cladire.BUILDINGID
            f.currentIndunit = unitate
            f.Show(main)
            f.txtSection.Text = "B"
            ' ClosingMessageBoxes returns the titles of the modal boxes it closed. An empty list
            ' means OK raised no warning about the section.
            Assert.Empty(ReportTests.ClosingMessageBoxes(AddressOf f.cmdOk.PerformClick))
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal("B", unitate.SECTION)
    End Sub

    <Fact>
    Public Sub CommonPartsDialogAddsAndRemovesRows()
        ' The dialog is shown without an owner, but Setup is still needed for _cgfile and the
        ' nomenclator.
        Setup()
        Using f As New frmPartiComune
            f.currentBuildingID = 1
            f.Show()
            For i As Integer = 0 To f.lstParti.Items.Count - 1
                ' Each list item is a NameValue whose Value holds the common-part code.
                Dim cod As String = CStr(CType(f.lstParti.Items(i), NameValue).Value)
                ' The sample building has ACOPERIS: it is shown checked, then unchecked.
                Assert.Equal(cod = "ACOPERIS", f.lstParti.GetItemChecked(i))
                ' Every item is set on each pass, so only FUNDATIE and SCARA end up checked.
                f.lstParti.SetItemChecked(i, cod = "FUNDATIE" Or cod = "SCARA")
            Next
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' The codes are sorted so the check does not depend on row order. The ACOPERIS row must be
        ' gone and the two checked parts must have rows.
        Dim tipuri As String() = (From p In _cgfile.BuildingCommonParts Where p.BUILDINGID = 1 Select p.COMMONPARTTYPE Order By COMMONPARTTYPE).ToArray
        Assert.Equal(New String() {"FUNDATIE", "SCARA"}, tipuri)
    End Sub

    ''' <summary>
    ''' A registration with its deed (frmActe) and holder (frmPerson), each opened from it; the
    ''' building saved afterwards still reads "12.5" as 12.5 (the date checks switch the culture).
    ''' </summary>
    <Fact>
    Public Sub RegistrationWithDeedAndPersonWritesTheirRows()
        Dim main As frmMain = Setup()
        ' The count is taken first so the check further down can prove that OK added exactly one
        ' registration.
        Dim inscrieri As Integer = _cgfile.Registration.Count
        Using f As New frmRegistration
            f.Show(main)
            f.lstImm.Items(0).Checked = True
            ' This radio choice becomes LBPARTNO 2.
            f.rbLBPART2.Checked = True
            f.cmbREGISTRATIONTYPE.SelectedValue = "INTAB"
            f.cmbRIGHTTYPE.SelectedValue = "PROPRIETATE"
            f.cmbTITLE.SelectedValue = "MOSTENIRE"
            f.cmbQUOTATYPE.SelectedValue = "FRACTION_QUOTA"
            f.txtACTUALQUOTA.Text = "1/2"
            f.txtPosition.Text = "3"
            ' The handler is registered before the click because btnEditDeed opens frmActe modally
            ' and does not return until it closes. The timer fills the dialog and confirms it from
            ' inside that modal loop.
            WhenShown(Of frmActe)(Sub(d)
                                     d.txtDeedNumber.Text = "77"
                                     ' The date is typed day first, which gives 12 March 2015 at
                                     ' the assert below.
                                     d.txtDeedDate.Text = "12.03.2015"
                                     d.cmbDeedType.SelectedValue = "CM"
                                     d.txtDeedAuthority.Text = "BNP Ionescu"
                                     d.cmdOk.PerformClick()
                                 End Sub)
            f.btnEditDeed.PerformClick()
            ' The holder dialog follows the same pattern: it is armed first, then btAddPerson
            ' opens it modally.
            WhenShown(Of frmPerson)(Sub(p)
                                       p.txtLastName.Text = "Georgescu"
                                       p.txtFirstName.Text = "Ana"
                                       p.txtIdCode.Text = "2850315123457"
                                       p.cmbCitizenship.SelectedValue = "RO"
                                       p.cmdOk.PerformClick()
                                   End Sub)
            f.btAddPerson.PerformClick()
            Assert.Equal(1, f.lstPersons.Items.Count)
            ' Renunta answered No keeps the dialog open.
            Assert.Equal({"Inscrieri"}, ReportTests.ClosingMessageBoxes(AddressOf f.cmdCancel.PerformClick, DialogResult.No))
            Assert.Equal(DialogResult.None, f.DialogResult)
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)

            Dim inscriere As CGXML.RegistrationRow = f.currentRegistration
            ' Unlike the parcel dialog, this dialog writes its own registration and deed rows; the
            ' test adds neither.
            Assert.Equal(inscrieri + 1, _cgfile.Registration.Count)
            Assert.Equal("1/2", inscriere.ACTUALQUOTA)
            Assert.Equal(2, inscriere.LBPARTNO)
            Dim act As CGXML.DeedRow = _cgfile.Deed.FindByDEEDID(inscriere.DEEDID)
            Assert.Equal("77", act.DEEDNUMBER)
            Assert.Equal(New Date(2015, 3, 12), act.DEEDDATE)
            Assert.Equal(1, act.FILEID)
            Dim legatura As CGXML.RegistrationXEntityRow = inscriere.GetRegistrationXEntityRows()(0)
            ' The link row ties the registration to land 1, the immovable checked in lstImm.
            Assert.Equal(1, legatura.LANDID)
            Dim titular As CGXML.PersonRow = inscriere.GetPersonRows()(0)
            Assert.Equal("Georgescu", titular.LASTNAME)
            ' The holder is saved as a physical, identified, living person.
            Assert.True(titular.ISPHYSICAL)
            Assert.True(titular.IDENTIFIED)
            Assert.False(titular.DEFUNCT)
            Assert.Equal("RO", titular.CITIZENSHIPCOUNTRY)
        End Using

        Using f As New frmConstructie
            f.Show(main)
            f.txtBuildNo.Text = "C3"
            ' A point here and a comma in the next box both come out as .5.
            f.txtMeasuredArea.Text = "12.5"
            ' A comma as decimal separator is read as such, not dropped as a group separator.
            f.txtTotalArea.Text = "20,5"
            f.cmbDestCode.SelectedValue = "CA"
            f.txtNotes.Text = "anexa"
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal(12.5, f.currentBuilding.MEASUREDAREA)
            Assert.Equal(20.5, f.currentBuilding.TOTALAREA)
            ' The building code is the land's "1001", a dash, then the typed "C3".
            Assert.Equal("1001-C3", f.currentBuilding.CADGENNO)
            ' The land's address was copied for the building.
            Assert.Equal(_cgfile.Address.FindByADDRESSID(f.currentBuilding.ADDRESSID).STREETNAME, "Memorandumului")
        End Using
    End Sub

    ''' <summary>
    ''' An existing address opens with county, UAT and locality selected: the row holds them as
    ''' text, the nomenclator as numbers. Saved unchanged, it keeps them.
    ''' </summary>
    <Fact>
    Public Sub AddressDialogSelectsTheStoredPlaces()
        Dim main As frmMain = Setup()
        Dim adresa As CGXML.AddressRow = _cgfile.Address(0)
        Using f As New frmAdresa
            ' The address is handed to the dialog before Show.
            f._currentaddress = adresa
            f.Show(main)
            ' The combos compare their values as integers, so int literals are used.
            Assert.Equal(127, f.cmbCounty.SelectedValue)
            Assert.Equal(54975, f.cmbUAT.SelectedValue)
            Assert.Equal(54984, f.cmbLocality.SelectedValue)
            Assert.Equal("12", f.txtPostalNumber.Text)
            ' The dialog is confirmed with nothing edited.
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' A person's address marked as abroad with no description is refused, and the stored
        ' Romanian address is kept.
        Using p As New frmPerson, f As New frmAdresa
            p._currentperson = _cgfile.Person(0)
            p.Show(main)
            ' The person dialog is registered in modMain.m_frmPerson and is the address dialog's
            ' owner.
            modMain.m_frmPerson = p
            f._currentaddress = adresa
            f.Show(p)
            f.ChkBinafara.Checked = True
            f.txtNotes.Text = ""
            ' The titles are not checked. The refusal shows only as DialogResult staying None.
            ReportTests.ClosingMessageBoxes(AddressOf f.cmdOk.PerformClick)
            Assert.Equal(DialogResult.None, f.DialogResult)
        End Using
        ' The stored values are still the original texts, so neither the plain OK nor the refused
        ' one changed them.
        Assert.Equal("54975", adresa.SIRSUP)
        Assert.Equal("54984", adresa.SIRUTA)
        Assert.Equal("Memorandumului", adresa.STREETNAME)
    End Sub

    ''' <summary>A legal person whose name stood in FIRSTNAME is saved with the name alone.</summary>
    <Fact>
    Public Sub LegalPersonIsSavedWithoutFirstName()
        Dim main As frmMain = Setup()
        Dim persoana As CGXML.PersonRow = _cgfile.Person(0)
        ' The row is put in the legal-person state: LASTNAME empty, the company name in FIRSTNAME.
        persoana.ISPHYSICAL = False
        persoana.LASTNAME = ""
        persoana.FIRSTNAME = "Alfa SRL"
        Using f As New frmPerson
            f._currentperson = persoana
            f.Show(main)
            f.txtLastName.Text = "Alfa SRL"
            f.cmdOk.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal("Alfa SRL", persoana.LASTNAME)
        ' Both fields are cleared to empty strings, not set to null.
        Assert.Equal("", persoana.FIRSTNAME)
        Assert.Equal("", persoana.FATHERINITIAL)
    End Sub
End Class
