''' <summary>
''' Edits one address row against the lookup tables in _nomenclator and hands it back to the caller
''' when the user confirms. On load, PopulateDictionaries binds the combos to the County, Admin,
''' Locality and Dictionary tables. If a row was passed in, PopulateControls then copies it into the
''' controls. The selection handlers chain the lists: a county filters the UAT list by COUNTYID, and
''' a UAT filters the locality list by ADMINISTRATIVEUNITID. chkIntravilan turns the street-level
''' fields on or off, and ChkBinafara switches to a foreign address that is carried only in the
''' description. OK runs SaveAddress, which validates the controls, writes _currentaddress and
''' closes with DialogResult.OK; the form must have an Owner, because several handlers read
''' Me.Owner.Name.
''' </summary>
Public Class frmAdresa
    ''' <summary>
    ''' Set by the caller before the form is shown, to edit an existing row; if left Nothing, Load
    ''' creates a new row from the Address table. Either way, SaveAddress writes the result into
    ''' this same object, so the caller reads it back from here after DialogResult.OK.
    ''' </summary>
    Public _currentaddress As cgXML.AddressRow
    ''' <summary>
    ''' Set through setAdrPersoana; when True, SaveAddress rejects any address that is not marked
    ''' intravilan.
    ''' </summary>
    Private booAdrPersoana As Boolean
    Private lFnd As Long
    Private iRet As Integer

    ''' <summary>
    ''' The lists must be bound before PopulateControls runs, because that method sets SelectedValue
    ''' on combos that only resolve values once their DataSource is in place.
    ''' </summary>
    Private Sub frmAdresa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _currentaddress Is Nothing Then
            ' The new row comes from NewAddressRow and is not added to any table here; its fields
            ' are only filled when SaveAddress succeeds.
            _currentaddress = _cgfile.Address.NewAddressRow
            PopulateDictionaries()
        Else
            Call PopulateDictionaries()
            Call PopulateControls()
        End If
    End Sub
    ''' <summary>
    ''' Copies the row into the controls. The order matters: county first, then UAT, then the
    ''' intravilan box, then locality. Each assignment raises a change handler that filters the next
    ''' list down.
    ''' </summary>
    Private Sub PopulateControls()
        ' An empty SIRSUP is the marker SaveAddress writes for a foreign address, so it selects
        ' the ChkBinafara branch at the end.
        If _currentaddress.SIRSUP <> "" Then

            ' The code is spliced unquoted into a DataTable.Select filter. Any match means SIRSUP
            ' names an administrative unit.
            If _nomenclator.Tables("Admin").Select("SIRUTA=" & _currentaddress.SIRSUP).Length > 0 Then
                ' The county is reached in two hops: the Admin row's COUNTYID selects a County
                ' row, and that row's SIRUTA becomes the county combo value. For example, Admin
                ' COUNTYID 12 leads to the County row with COUNTYID 12 and then to its SIRUTA.
                ' Setting the county raises cmbCounty_SelectedValueChanged, which filters the UAT
                ' list, so the UAT must be set after this line.
                cmbCounty.SelectedValue = _nomenclator.Tables("County").Select("COUNTYID=" & _nomenclator.Tables("Admin").Select("SIRUTA=" & _currentaddress.SIRSUP)(0).Item("COUNTYID").ToString)(0).Item("SIRUTA")
                cmbUAT.SelectedValue = CInt(_currentaddress.SIRSUP)
            ElseIf _nomenclator.Tables("Admin").Select("SIRUTA=" & _currentaddress.SIRUTA).Length > 0 Then
                cmbCounty.SelectedValue = _nomenclator.Tables("County").Select("COUNTYID=" & _nomenclator.Tables("Admin").Select("SIRUTA=" & _currentaddress.SIRUTA)(0).Item("COUNTYID").ToString)(0).Item("SIRUTA")
                cmbUAT.SelectedValue = CInt(_currentaddress.SIRUTA)
                ' The row itself is changed here, at load time, so SIRSUP holds the unit code even
                ' if the dialog is later cancelled.
                _currentaddress.SIRSUP = _currentaddress.SIRUTA

            Else
                ' Neither code is in the Admin table, so both lists are left with no selection.
                cmbCounty.SelectedIndex = -1
                cmbUAT.SelectedIndex = -1
            End If
            If _currentaddress.INTRAVILAN Then
                ' Setting CheckState raises chkIntravilan_CheckedChanged, which enables the detail
                ' fields and filters the locality list by the UAT chosen just above. That is why
                ' the locality value is assigned only after this line.
                chkIntravilan.CheckState = CheckState.Checked
                If Not _currentaddress.IsSIRUTANull _
                AndAlso _currentaddress.SIRUTA.ToString <> "" _
                AndAlso IsNumeric(_currentaddress.SIRUTA) Then
                    ' The numeric check keeps CInt from being applied to a blank or non-numeric
                    ' SIRUTA; the value only takes if that locality is visible under the current
                    ' filter.
                    cmbLocality.SelectedValue = CInt(_currentaddress.SIRUTA)

                End If
                If Not _currentaddress.IsDISTRICTTYPENull Then
                    ' The name box is enabled together with its type, so a stored subunit name
                    ' appears editable. Without a type, cmbSubunitType_SelectedIndexChanged keeps
                    ' the name box disabled.
                    cmbSubunitType.SelectedValue = _currentaddress.DISTRICTTYPE
                    cmbSubunitType.Enabled = True
                    txtSubUnitName.Enabled = True
                    txtSubUnitName.Text = _currentaddress.DISTRICTNAME
                End If
                If Not _currentaddress.IsSECTIONNull Then
                    txtTronson.Text = _currentaddress.SECTION

                End If
                If Not _currentaddress.IsSTREETTYPENull Then
                    ' Same pairing as the subunit above: a street name is shown only alongside a
                    ' street type.
                    cmbStreetType.SelectedValue = _currentaddress.STREETTYPE
                    cmbStreetType.Enabled = True
                    txtStreetName.Enabled = True
                    txtStreetName.Text = _currentaddress.STREETNAME

                End If
                txtPostalNumber.Text = _currentaddress.POSTALNUMBER


                txtBlock.Text = _currentaddress.BLOCK
                txtEntry.Text = _currentaddress.ENTRY
                txtFloor.Text = _currentaddress.FLOOR
                txtApNumber.Text = _currentaddress.APNO


            End If
            ' ZIPCODE is loaded whether or not the address is intravilan, matching SaveAddress,
            ' which stores it in both branches.
            If Not _currentaddress.IsZIPCODENull Then
                txtCodPostal.Text = _currentaddress.ZIPCODE

            End If

        Else
            ' Ticking the box raises ChkBinafara_CheckedChanged, which disables every Romanian
            ' field.
            ChkBinafara.Checked = True
        End If
        ' The description is loaded in every case; for a foreign address it holds the whole
        ' address.
        txtNotes.Text = _currentaddress.DESCRIPTION
    End Sub
    ''' <summary>
    ''' Binds each lookup combo and clears its selection. The County, Admin and Locality tables are
    ''' bound directly, so the RowFilter values the selection handlers set live on those tables'
    ''' DefaultView. The Dictionary table is copied per combo instead.
    ''' </summary>
    Private Sub PopulateDictionaries()

        Dim toolTip1 As New ToolTip()
        toolTip1.ToolTipTitle = Me.Text
        toolTip1.ToolTipIcon = ToolTipIcon.Info
        cmbCounty.DisplayMember = "NAME"
        cmbCounty.ValueMember = "SIRUTA"
        Dim countyTable As DataTable = _nomenclator.Tables("County")

        ' A DataTable bound as a DataSource is shown through its DefaultView, so this sort orders
        ' the county list by name.
        countyTable.DefaultView.Sort = "NAME ASC"
        cmbCounty.DataSource = countyTable

        ' Binding selects the first row, so the index is reset to leave the county empty until the
        ' user or PopulateControls picks one.
        cmbCounty.SelectedIndex = -1

        cmbUAT.DisplayMember = "NAME"
        cmbUAT.ValueMember = "SIRUTA"
        Dim UATtable As DataTable = _nomenclator.Tables("Admin")
        UATtable.DefaultView.Sort = "NAME ASC"
        ' DefaultView.Table is UATtable itself, so the list shows the table's DefaultView with the
        ' NAME sort set just above.
        cmbUAT.DataSource = UATtable.DefaultView.Table


        cmbUAT.SelectedIndex = -1

        cmbLocality.DisplayMember = "NAME"
        cmbLocality.ValueMember = "SIRUTA"
        Dim LocalityTable As DataTable = _nomenclator.Tables("Locality")

        LocalityTable.DefaultView.Sort = "NAME ASC"

        cmbLocality.DataSource = LocalityTable

        cmbLocality.SelectedIndex = -1


        ' Each dictionary combo gets its own copy, so the two RowFilter values do not overwrite
        ' each other on one shared DefaultView.
        Dim districtTable As DataTable = _nomenclator.Tables("Dictionary").Copy
        districtTable.DefaultView.RowFilter = "DICTIONARYCODE= " & "'" & "DISTRICT" & "'"

        cmbSubunitType.ValueMember = "DICTIONARYITEMCODE"
        cmbSubunitType.DisplayMember = "DICTIONARYITEMNAME"
        cmbSubunitType.DataSource = districtTable

        cmbSubunitType.SelectedIndex = -1


        Dim streetTable As DataTable = _nomenclator.Tables("Dictionary").Copy
        streetTable.DefaultView.RowFilter = "DICTIONARYCODE= " & "'" & "ST" & "'"

        cmbStreetType.ValueMember = "DICTIONARYITEMCODE"
        cmbStreetType.DisplayMember = "DICTIONARYITEMNAME"
        cmbStreetType.DataSource = streetTable

        cmbStreetType.SelectedIndex = -1

        ' These tips announce the Delete-key clearing that the KeyDown handlers implement.
        toolTip1.SetToolTip(cmbStreetType, "Apasati tasta DELETE pentru a sterge valoarea selectata.")
        toolTip1.SetToolTip(cmbSubunitType, "Apasati tasta DELETE pentru a sterge valoarea selectata.")
        toolTip1.SetToolTip(cmbLocality, "Apasati tasta DELETE pentru a sterge valoarea selectata.")


        ' Reading Owner.Name throws if the form was shown without an owner, so callers must pass
        ' one.
        Dim caller As String = Me.Owner.Name

        ' The foreign-address checkbox is shown only when the person form owns this dialog; the
        ' main-form branch and the name-based third branch both hide it.
        If Me.Owner Is m_frmPerson Then

            Me.ChkBinafara.Visible = True
        ElseIf Me.Owner Is m_frmMain Then
            Me.ChkBinafara.Visible = False


        ElseIf caller Is "frmCladire" Then
            'adresa persoana-juridica
            Me.ChkBinafara.Visible = False


        End If

    End Sub

    ''' <summary>
    ''' Delete clears the chain from the bottom up. Clearing the county raises SelectedValueChanged
    ''' with Nothing, which filters the UAT list on COUNTYID = -1.
    ''' </summary>
    Private Sub cmbCounty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCounty.KeyDown
        If e.KeyData = Keys.Delete Then

            cmbLocality.SelectedIndex = -1
            cmbUAT.SelectedIndex = -1
            cmbCounty.SelectedIndex = -1

        End If
    End Sub

    ''' <summary>
    ''' This event also fires while PopulateDictionaries binds the county list, before cmbUAT has a
    ''' DataSource, so it returns early in that case.
    ''' </summary>
    Private Sub cmbCounty_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCounty.SelectedValueChanged
        If cmbUAT.DataSource Is Nothing Then Exit Sub
        ' A DataRowView or Nothing as SelectedValue means no real county is chosen. The UAT list
        ' is then filtered on COUNTYID = -1 rather than left unfiltered.
        If TypeOf (cmbCounty.SelectedValue) Is DataRowView Or cmbCounty.SelectedValue Is Nothing Then
            CType(cmbUAT.DataSource, DataTable).DefaultView.RowFilter = "COUNTYID = -1"
        Else
            ' The county's SIRUTA value, the combo's ValueMember, is compared with the Admin rows'
            ' COUNTYID column. For example, a selected value of 40 gives the filter "COUNTYID =
            ' 40".
            CType(cmbUAT.DataSource, DataTable).DefaultView.RowFilter = "COUNTYID = " & cmbCounty.SelectedValue
            ' Without intravilan the locality is simply cleared; with it, the locality list is
            ' refiltered by whatever UAT is selected now.
            If Not chkIntravilan.Checked Then
                cmbLocality.SelectedIndex = -1
            Else
                If cmbLocality.DataSource Is Nothing Then
                    Exit Sub
                ElseIf TypeOf (cmbUAT.SelectedValue) Is DataRowView Or cmbUAT.SelectedValue Is Nothing Then
                    Exit Sub
                Else

                    CType(cmbLocality.DataSource, DataTable).DefaultView.RowFilter = "ADMINISTRATIVEUNITID = " & cmbUAT.SelectedValue
                End If

            End If
        End If

    End Sub

    Private Sub cmbUAT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUAT.KeyDown
        If e.KeyData = Keys.Delete Then

            cmbLocality.SelectedIndex = -1
            cmbUAT.SelectedIndex = -1

        End If
    End Sub

    ''' <summary>
    ''' Keeps the locality list in step with the UAT. With intravilan off the locality is cleared.
    ''' With it on and no UAT chosen, the filter ADMINISTRATIVEUNITID = -1 is applied.
    ''' </summary>
    Private Sub cmbUAT_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUAT.SelectedValueChanged
        If Not chkIntravilan.Checked Then
            cmbLocality.SelectedIndex = -1
        Else
            If cmbLocality.DataSource Is Nothing Then
                Exit Sub
            ElseIf TypeOf (cmbUAT.SelectedValue) Is DataRowView Or cmbUAT.SelectedValue Is Nothing Then
                CType(cmbLocality.DataSource, DataTable).DefaultView.RowFilter = "ADMINISTRATIVEUNITID = -1"
            Else
                ' Example: a UAT value of 1017 gives the filter "ADMINISTRATIVEUNITID = 1017",
                ' leaving only that unit's localities.
                CType(cmbLocality.DataSource, DataTable).DefaultView.RowFilter = "ADMINISTRATIVEUNITID = " & cmbUAT.SelectedValue

            End If
        End If

    End Sub

    Private Sub cmbLocality_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLocality.KeyDown
        If e.KeyData = Keys.Delete Then

            cmbLocality.SelectedIndex = -1

        End If

    End Sub

    ''' <summary>
    ''' Enables or disables the street-level fields when the intravilan state changes, whether by
    ''' the user or by PopulateControls. The owner rules at the end run after the general enabling,
    ''' so they override it.
    ''' </summary>
    Private Sub chkIntravilan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIntravilan.CheckedChanged
        If chkIntravilan.Checked Then
            cmbLocality.Enabled = True
            If cmbLocality.DataSource Is Nothing Then
                ' Both early exits, here and just below, leave the detail fields as they were and
                ' skip the owner rules at the end of the method.
                Exit Sub
            ElseIf TypeOf (cmbUAT.SelectedValue) Is DataRowView Or cmbUAT.SelectedValue Is Nothing Then
                Exit Sub
            Else

                CType(cmbLocality.DataSource, DataTable).DefaultView.RowFilter = "ADMINISTRATIVEUNITID = " & cmbUAT.SelectedValue
            End If
            txtPostalNumber.Enabled = True
            cmbStreetType.Enabled = True
            txtStreetName.Enabled = True
            cmbSubunitType.Enabled = True
            txtSubUnitName.Enabled = True
            txtTronson.Enabled = True
            txtApNumber.Enabled = True
            txtBlock.Enabled = True
            txtEntry.Enabled = True
            txtFloor.Enabled = True


        Else
            cmbLocality.Enabled = False
            txtTronson.Enabled = False
            cmbStreetType.Enabled = False
            txtStreetName.Enabled = False
            cmbSubunitType.Enabled = False
            txtSubUnitName.Enabled = False
            txtApNumber.Enabled = False
            txtPostalNumber.Enabled = False
            txtFloor.Enabled = False
            txtEntry.Enabled = False
            txtBlock.Enabled = False
        End If
        ' Owner-specific limits: under the main form, section, apartment, block, entry and floor
        ' stay disabled even with intravilan checked. The name-based branch disables floor, entry
        ' and apartment.
        Dim caller As String = Me.Owner.Name
        If Me.Owner Is m_frmMain Then
            Me.txtTronson.Enabled = False
            Me.txtApNumber.Enabled = False
            Me.txtBlock.Enabled = False
            Me.txtEntry.Enabled = False
            Me.txtFloor.Enabled = False
            Me.ChkBinafara.Visible = False

            'adresa persoana-juridica

        ElseIf caller Is "frmCladire" Then
            Me.txtFloor.Enabled = False
            Me.txtEntry.Enabled = False
            Me.txtApNumber.Enabled = False
            Me.ChkBinafara.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Clearing the subunit type also empties and disables its name, keeping the type/name pair
    ''' that SaveAddress checks consistent.
    ''' </summary>
    Private Sub cmbSubunitType_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSubunitType.KeyDown
        If e.KeyData = Keys.Delete Then
            cmbSubunitType.SelectedIndex = -1
            txtSubUnitName.Enabled = False
            txtSubUnitName.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same as the subunit handler, for the street type and street name pair.
    ''' </summary>
    Private Sub cmbStreetType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStreetType.KeyDown
        If e.KeyData = Keys.Delete Then
            cmbStreetType.SelectedIndex = -1
            txtStreetName.Text = ""
            txtStreetName.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Validates the controls and, only if every check passes, writes them into _currentaddress.
    ''' Each failed check shows its own message, colours its field pink and sets the result to
    ''' False, but the checks continue. The user therefore sees every problem in one pass. The
    ''' foreign-address branch has its own single check.
    ''' </summary>
    Private Function SaveAddress() As Boolean
        SaveAddress = True
        Dim c As Color
        If Not ChkBinafara.Checked Then

            ' A person address must be intravilan; this flag comes from setAdrPersoana.
            If booAdrPersoana And chkIntravilan.Checked = False Then
                MsgBox("Pentru adresa persoana (fizica sau juridica) trebuie specificata o adresa de intravilan", 16)
                SaveAddress = False
            End If
            ' The UAT is checked by its text, and cmbUAT_Validating has already rejected text that
            ' does not match a list item.
            If cmbUAT.Text = "" Then
                cmbUAT.BackColor = Color.Pink
                MsgBox("Nu ati selectat teritoriul administrativ", 16, "Date insuficiente")
                SaveAddress = False
            Else
                cmbUAT.BackColor = SystemColors.Window
            End If
            If chkIntravilan.CheckState = CheckState.Checked And cmbLocality.SelectedValue Is Nothing Then  'sa nu se insereze valoare "-------"
                cmbLocality.BackColor = Color.Pink
                MsgBox("Nu ati selectat localitatea", 16, "Date insuficiente")
                SaveAddress = False
            Else
                cmbLocality.BackColor = SystemColors.Window
            End If
            ' A street type with no street name fails. The reverse case, a name with no type, is
            ' checked below.
            If chkIntravilan.CheckState = CheckState.Checked And (cmbStreetType.SelectedIndex > -1 And txtStreetName.Text.Trim.Length = 0) Then
                txtStreetName.BackColor = Color.Pink
                MsgBox("Daca ati selectat valoare pentru campul 'Tip artera' trebuie completat si campul 'Denumire artera'.", 16)
                SaveAddress = False
            Else
                txtStreetName.BackColor = SystemColors.Window
            End If
            If chkIntravilan.CheckState = CheckState.Checked And (cmbSubunitType.SelectedIndex > -1 And txtSubUnitName.Text.Trim.Length = 0) Then
                txtSubUnitName.BackColor = Color.Pink
                MsgBox("Campurile 'Tip subunitate administrativa' si 'Denumire subunitate administrativa' trebuie completate concomitent", 16)
                SaveAddress = False
            Else
                txtSubUnitName.BackColor = SystemColors.Window
            End If
            ' The street name must be empty or pass frmSalvare.IsAlphaNum. A non-empty name also
            ' needs a selected street type.
            If txtStreetName.Text.Trim = "" OrElse frmSalvare.IsAlphaNum(txtStreetName.Text) Then
                If txtStreetName.Text.Trim <> "" AndAlso cmbStreetType.SelectedItem Is Nothing Then
                    MsgBox("Ati specificat denumirea arterei fara a selecta un tip artera. Completati Tipul Artera", 16)
                    SaveAddress = False
                    txtStreetName.BackColor = Color.Pink
                Else
                    txtStreetName.BackColor = SystemColors.Window
                End If
            Else
                MsgBox("Campul 'Denumire artera' trebuie sa contina cel putin un caracter alfa-numeric.", 16)
                SaveAddress = False
                txtStreetName.BackColor = Color.Pink
            End If

            ' Format check only; an empty ZIP passes here and is caught by the required check
            ' further down.
            If txtCodPostal.Text.Trim = "" OrElse frmSalvare.IsAlphaNum(txtCodPostal.Text) Then
                txtCodPostal.BackColor = SystemColors.Window
            Else
                MsgBox("Campul 'Cod Postal' trebuie sa contina cel putin un caracter alfa-numeric.", 16)
                SaveAddress = False
                txtCodPostal.BackColor = Color.Pink
            End If
            If txtPostalNumber.Text.Trim = "" OrElse frmSalvare.IsAlphaNum(txtPostalNumber.Text) Then
                txtPostalNumber.BackColor = SystemColors.Window
            Else
                MsgBox("Campul 'Numarul Postal' trebuie sa contina cel putin un caracter alfa-numeric.", 16)
                SaveAddress = False
                txtPostalNumber.BackColor = Color.Pink
            End If
            If txtSubUnitName.Text.Trim = "" OrElse frmSalvare.IsAlphaNum(txtSubUnitName.Text) Then
                If txtSubUnitName.Text.Trim <> "" AndAlso cmbSubunitType.SelectedItem Is Nothing Then
                    MsgBox("Ati specificat denumirea subunitatii administrative fara a selecta un tip subunitate administrativa. Completati Tipul Subunitatii Administrative", 16)
                    SaveAddress = False
                    txtSubUnitName.BackColor = Color.Pink
                Else
                    txtSubUnitName.BackColor = SystemColors.Window
                End If
            Else
                MsgBox("Campul 'Denumire Subunitate Administrativa' trebuie sa contina cel putin un caracter alfa-numeric.", 16)
                SaveAddress = False
                txtSubUnitName.BackColor = Color.Pink
            End If
            If txtNotes.Text.Trim = "" OrElse frmSalvare.IsAlphaNum(txtNotes.Text) Then
                txtNotes.BackColor = SystemColors.Window
            Else
                MsgBox("Campul 'Descriere suplimentara' trebuie sa contina cel putin un caracter alfa-numeric.", 16)
                SaveAddress = False
                txtNotes.BackColor = Color.Pink
            End If

            ' This runs after the format check on the same box, so it sets the final colour. For
            ' example, a blank ZIP first gets the Window colour at the format check, then Pink
            ' here.
            If txtCodPostal.Text.Trim = "" Then
                MsgBox("Trebuie sa completati campul 'Cod Postal'.", 16)
                SaveAddress = False
                txtCodPostal.BackColor = Color.Pink
            Else
                txtCodPostal.BackColor = SystemColors.Window
            End If
            ' Nothing is written unless every check passed, so a failed save leaves the row
            ' exactly as it was.
            If Not SaveAddress Then
                Exit Function
            Else
                With _currentaddress
                    ' SIRSUP always takes the UAT value; SIRUTA holds the locality only for
                    ' intravilan addresses.
                    .SIRSUP = cmbUAT.SelectedValue

                    If chkIntravilan.CheckState = CheckState.Checked Then

                        .INTRAVILAN = True
                        .SIRUTA = cmbLocality.SelectedValue 'validare conform sirsup

                        ' Type and name are written together or both set to null. PopulateControls
                        ' relies on that when it tests only the type for null before reading the
                        ' name.
                        If cmbStreetType.SelectedIndex >= 0 Then
                            .STREETTYPE = cmbStreetType.SelectedValue
                            .STREETNAME = Trim(txtStreetName.Text)
                        Else
                            .SetSTREETNAMENull()
                            .SetSTREETTYPENull()
                        End If
                        If cmbSubunitType.SelectedIndex >= 0 Then
                            .DISTRICTTYPE = cmbSubunitType.SelectedValue
                            .DISTRICTNAME = Trim(txtSubUnitName.Text)
                        Else
                            .SetDISTRICTTYPENull()
                            .SetDISTRICTNAMENull()
                        End If
                        .SECTION = Trim(txtTronson.Text)
                        .POSTALNUMBER = Trim(txtPostalNumber.Text)
                        .BLOCK = Trim(txtBlock.Text)
                        .ENTRY = Trim(txtEntry.Text)
                        .FLOOR = Trim(txtFloor.Text)
                        .APNO = Trim(txtApNumber.Text)
                        .ZIPCODE = Trim(txtCodPostal.Text)

                    Else
                        ' Outside the built-up area the detail fields are stored as empty strings
                        ' rather than nulls; PopulateControls reads them only when INTRAVILAN is
                        ' True.
                        .INTRAVILAN = False
                        .SIRUTA = ""
                        .STREETTYPE = ""
                        .STREETNAME = ""
                        .DISTRICTTYPE = ""
                        .DISTRICTNAME = ""
                        .SECTION = ""
                        .POSTALNUMBER = ""
                        .BLOCK = ""
                        .FLOOR = ""
                        .APNO = ""

                        .ZIPCODE = Trim(txtCodPostal.Text)

                    End If
                    ' The description is stored untrimmed in both Romanian branches.
                    .DESCRIPTION = txtNotes.Text
                End With
            End If
        ElseIf ChkBinafara.Checked Then

            ' For a foreign address the whole address is carried in the description, so the
            ' description is required. It is checked before any Romanian field is blanked.
            If txtNotes.Text.Trim.Length = 0 Then
                MsgBox("Trebuie sa completati adresa din afara Romaniei in campul Descriere Suplimentara", 16)

                Return False
            End If
            ' The empty SIRSUP marks the row as foreign; PopulateControls ticks ChkBinafara on
            ' reload when it sees this value.
            _currentaddress.SIRSUP = ""
            _currentaddress.INTRAVILAN = False
            _currentaddress.SIRUTA = ""
            _currentaddress.STREETTYPE = ""
            _currentaddress.STREETNAME = ""
            _currentaddress.DISTRICTTYPE = ""
            _currentaddress.DISTRICTNAME = ""
            _currentaddress.SECTION = ""
            _currentaddress.POSTALNUMBER = ""
            _currentaddress.BLOCK = ""
            _currentaddress.FLOOR = ""
            _currentaddress.APNO = ""
            ' A foreign address stores the ZIP as the text 0 rather than leaving it blank.
            _currentaddress.ZIPCODE = "0"
            _currentaddress.DESCRIPTION = txtNotes.Text
        End If
        Return True
    End Function

    ''' <summary>
    ''' On failure the dialog stays open with the failing fields highlighted. On success
    ''' DialogResult.OK lets the caller pick up _currentaddress.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If Not SaveAddress() Then

        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub


    Private Sub cmbStreetType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbStreetType.KeyPress
    End Sub

    ''' <summary>
    ''' The street name can only be typed while a street type is selected. This also fires when
    ''' Delete clears the type.
    ''' </summary>
    Private Sub cmbStreetType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStreetType.SelectedIndexChanged
        If cmbStreetType.SelectedIndex >= 0 Then
            txtStreetName.Enabled = True
        Else
            txtStreetName.Enabled = False
        End If
    End Sub

    Private Sub cmbSubunitType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSubunitType.SelectedIndexChanged
        If cmbSubunitType.SelectedIndex >= 0 Then
            txtSubUnitName.Enabled = True
        Else
            txtSubUnitName.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Click fires after the check state has toggled, so Checked here is the new state. It adds a
    ''' rule CheckedChanged lacks: intravilan needs county and UAT text. Otherwise the box is
    ''' unchecked again, which raises CheckedChanged to disable the fields.
    ''' </summary>
    Private Sub chkIntravilan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIntravilan.Click
        If chkIntravilan.Checked Then
            If Trim(cmbCounty.Text) <> "" And Trim(cmbUAT.Text) <> "" Then
                cmbLocality.Enabled = True
                If cmbLocality.DataSource Is Nothing Then
                    Exit Sub
                ElseIf TypeOf (cmbUAT.SelectedValue) Is DataRowView Or cmbUAT.SelectedValue Is Nothing Then
                    Exit Sub
                Else

                    ' Same locality filter as in cmbUAT_SelectedValueChanged, applied once a UAT
                    ' is present.
                    CType(cmbLocality.DataSource, DataTable).DefaultView.RowFilter = "ADMINISTRATIVEUNITID = " & cmbUAT.SelectedValue
                End If
                txtTronson.Enabled = True
                cmbStreetType.Enabled = True
                txtStreetName.Enabled = True
                cmbSubunitType.Enabled = True
                txtSubUnitName.Enabled = True
                txtApNumber.Enabled = True
                txtEntry.Enabled = True
                txtPostalNumber.Enabled = True
            Else
                MsgBox("Nu aveti selectat judetul sau teritoriul administrativ", 48, "Input insuficient")
                chkIntravilan.CheckState = CheckState.Unchecked
            End If
        Else
            cmbLocality.Enabled = False
            txtTronson.Enabled = False
            cmbStreetType.Enabled = False
            txtStreetName.Enabled = False
            cmbSubunitType.Enabled = False
            txtSubUnitName.Enabled = False
            txtApNumber.Enabled = False
            txtBlock.Enabled = False
            txtEntry.Enabled = False
            txtFloor.Enabled = False
            txtPostalNumber.Enabled = False
        End If
        ' The owner rules are applied again here, so the Click path cannot leave fields enabled
        ' that CheckedChanged disabled for that owner.
        If Me.Owner Is m_frmMain Then
            Me.txtTronson.Enabled = False
            Me.txtApNumber.Enabled = False
            Me.txtBlock.Enabled = False
            Me.txtEntry.Enabled = False
            Me.txtFloor.Enabled = False
            Me.ChkBinafara.Visible = False

            'adresa persoana-juridica
        Else
            Dim caller As String = Me.Owner.Name

            If caller Is "frmCladire" Then
                Me.txtFloor.Enabled = False
                Me.txtEntry.Enabled = False
                Me.txtApNumber.Enabled = False
                Me.ChkBinafara.Visible = False

            End If
        End If

    End Sub


    ''' <summary>
    ''' A foreign address disables every Romanian field, the ZIP box included. Unticking it restores
    ''' county, UAT and intravilan, and the detail fields then follow the intravilan box.
    ''' </summary>
    Private Sub ChkBinafara_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBinafara.CheckedChanged
        If ChkBinafara.Checked = True Then
            cmbCounty.Enabled = False
            cmbUAT.Enabled = False
            cmbLocality.Enabled = False
            txtTronson.Enabled = False
            cmbStreetType.Enabled = False
            txtStreetName.Enabled = False
            cmbSubunitType.Enabled = False
            txtSubUnitName.Enabled = False
            txtApNumber.Enabled = False
            txtBlock.Enabled = False
            txtEntry.Enabled = False
            txtFloor.Enabled = False
            txtPostalNumber.Enabled = False
            chkIntravilan.Enabled = False
            txtCodPostal.Enabled = False

            Label14.Font = New Font(Label14.Font, FontStyle.Regular)
        Else
            cmbCounty.Enabled = True
            cmbUAT.Enabled = True
            chkIntravilan.Enabled = True
            If chkIntravilan.Checked = True Then
                cmbLocality.Enabled = True
                ' Both exits return before the ZIP box and the detail fields are re-enabled.
                If cmbLocality.DataSource Is Nothing Then
                    Exit Sub
                ElseIf TypeOf (cmbUAT.SelectedValue) Is DataRowView Or cmbUAT.SelectedValue Is Nothing Then
                    Exit Sub
                End If

                CType(cmbLocality.DataSource, DataTable).DefaultView.RowFilter = "ADMINISTRATIVEUNITID = " & cmbUAT.SelectedValue
                txtTronson.Enabled = True
                cmbStreetType.Enabled = True
                txtStreetName.Enabled = True
                cmbSubunitType.Enabled = True
                txtSubUnitName.Enabled = True
                txtApNumber.Enabled = True
                txtBlock.Enabled = True
                txtEntry.Enabled = True
                txtFloor.Enabled = True
                txtPostalNumber.Enabled = True
                txtCodPostal.Enabled = True

                Label14.Font = New Font(Label14.Font, FontStyle.Regular)
            Else
                cmbLocality.Enabled = False
                txtTronson.Enabled = False
                cmbStreetType.Enabled = False
                txtStreetName.Enabled = False
                cmbSubunitType.Enabled = False
                txtSubUnitName.Enabled = False
                txtApNumber.Enabled = False
                txtBlock.Enabled = False
                txtEntry.Enabled = False
                txtFloor.Enabled = False
                txtPostalNumber.Enabled = False
                ' Without intravilan the ZIP box is still enabled, since SaveAddress requires a
                ' ZIP in that branch too.
                txtCodPostal.Enabled = True

                Label14.Font = New Font(Label14.Font, FontStyle.Regular)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Cancels leaving the county box when its typed text matches no list entry: either text
    ''' differs from the selected item's Name, or there is text but no selection. The first item,
    ''' index 0, is not compared against its name. The balloon stays for 1000 ms.
    ''' </summary>
    Private Sub cmbCounty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbCounty.Validating
        If ((cmbCounty.SelectedIndex > 0) AndAlso (cmbCounty.Text <> CType(cmbCounty.SelectedItem, DataRowView).Item("Name").ToString)) _
           Or ((cmbCounty.SelectedIndex = -1) AndAlso (cmbCounty.Text <> "")) Then

            e.Cancel = True
            cmbCounty.Focus()
            Dim objBalloon As New ToolTip()
            objBalloon.ToolTipIcon = ToolTipIcon.Error
            objBalloon.ToolTipTitle = "Eroare selectare Judet"
            objBalloon.Show("Specificati un judet din lista", cmbCounty, 1000)
        ElseIf cmbCounty.SelectedIndex = -1 AndAlso cmbCounty.Text = "" Then
            cmbCounty_SelectedValueChanged(Me, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Same text-against-selection rule as the county box; an empty locality needs no further
    ''' action.
    ''' </summary>
    Private Sub cmbLocality_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbLocality.Validating
        If ((cmbLocality.SelectedIndex > 0) AndAlso (cmbLocality.Text <> CType(cmbLocality.SelectedItem, DataRowView).Item("Name").ToString)) _
            Or ((cmbLocality.SelectedIndex = -1) AndAlso (cmbLocality.Text <> "")) Then

            e.Cancel = True
            cmbLocality.Focus()
            Dim objBalloon As New ToolTip()
            objBalloon.ToolTipIcon = ToolTipIcon.Error
            objBalloon.ToolTipTitle = "Eroare selectare Localitate"
            objBalloon.Show("Specificati o localitate din lista", cmbLocality, 1000)
        ElseIf cmbLocality.SelectedIndex = -1 AndAlso cmbLocality.Text = "" Then
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the UAT box. An empty UAT reruns its change handler, which clears the locality
    ''' or filters it on -1.
    ''' </summary>
    Private Sub cmbUAT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbUAT.Validating
        If ((cmbUAT.SelectedIndex > 0) AndAlso (cmbUAT.Text <> CType(cmbUAT.SelectedItem, DataRowView).Item("Name").ToString)) _
            Or ((cmbUAT.SelectedIndex = -1) AndAlso (cmbUAT.Text <> "")) Then

            e.Cancel = True
            cmbUAT.Focus()
            Dim objBalloon As New ToolTip()
            objBalloon.ToolTipIcon = ToolTipIcon.Error
            objBalloon.ToolTipTitle = "Eroare selectare Comuna/Oras/Municipiu"
            objBalloon.Show("Specificati o Comuna/Oras/Municipiu din lista", cmbUAT, 1000)
        ElseIf cmbUAT.SelectedIndex = -1 AndAlso cmbUAT.Text = "" Then
            cmbUAT_SelectedValueChanged(Me, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Fields checked this way pass if empty or if frmSalvare.IsAlphaNum accepts them. Failures
    ''' only get an error-provider message and a pink colour, and e.Cancel is not set, so focus can
    ''' still leave. The handlers that follow for the other text boxes use the same pattern.
    ''' </summary>
    Private Sub txtApNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtApNumber.Validating
        Dim c As Color
        If txtApNumber.Text = "" OrElse frmSalvare.IsAlphaNum(txtApNumber.Text) Then
            errProvider.SetError(txtApNumber, "")
            txtApNumber.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtApNumber, "Nu este o valoare alfanumerica.")
            txtApNumber.BackColor = Color.Pink
        End If
    End Sub


    Private Sub txtBlock_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBlock.Validating
        Dim c As Color
        If txtBlock.Text = "" OrElse frmSalvare.IsAlphaNum(txtBlock.Text) Then
            errProvider.SetError(txtBlock, "")
            txtBlock.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtBlock, "Nu este o valoare alfanumerica.")
            txtBlock.BackColor = Color.Pink
        End If
    End Sub

    ''' <summary>
    ''' The ZIP must be numeric and non-zero: "0", "abc" and an empty box are all flagged. As with
    ''' the other boxes, focus can still leave.
    ''' </summary>
    Private Sub txtCodPostal_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCodPostal.Validating
        Dim c As Color
        If IsNumeric(txtCodPostal.Text) AndAlso CInt(txtCodPostal.Text) <> 0 Then
            errProvider.SetError(txtCodPostal, "")
            txtCodPostal.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtCodPostal, "Nu este o valoare numerica mai mare ca 0.")
            txtCodPostal.BackColor = Color.Pink
        End If
    End Sub

    Private Sub txtEntry_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEntry.Validating
        Dim c As Color
        If txtEntry.Text = "" OrElse frmSalvare.IsAlphaNum(txtEntry.Text) Then
            errProvider.SetError(txtEntry, "")
            txtEntry.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtEntry, "Nu este o valoare alfanumerica.")
            txtEntry.BackColor = Color.Pink
        End If
    End Sub
    Private Sub txtFloor_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFloor.Validating
        Dim c As Color
        If txtFloor.Text = "" OrElse frmSalvare.IsAlphaNum(txtFloor.Text) Then
            errProvider.SetError(txtFloor, "")
            txtFloor.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtFloor, "Nu este o valoare alfanumerica.")
            txtFloor.BackColor = Color.Pink
        End If
    End Sub
    Private Sub txtPostalNumber_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPostalNumber.Validating
        Dim c As Color
        If txtPostalNumber.Text = "" OrElse frmSalvare.IsAlphaNum(txtPostalNumber.Text) Then
            errProvider.SetError(txtPostalNumber, "")
            txtPostalNumber.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtPostalNumber, "Nu este o valoare alfanumerica.")
            txtPostalNumber.BackColor = Color.Pink
        End If
    End Sub
    Private Sub txtStreetName_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStreetName.Validating
        Dim c As Color
        If txtStreetName.Text = "" OrElse frmSalvare.IsAlphaNum(txtStreetName.Text) Then
            errProvider.SetError(txtStreetName, "")
            txtStreetName.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtStreetName, "Nu este o valoare alfanumerica.")
            txtStreetName.BackColor = Color.Pink
        End If
    End Sub

    Private Sub txtSubUnitName_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSubUnitName.Validating
        Dim c As Color
        If txtSubUnitName.Text = "" OrElse frmSalvare.IsAlphaNum(txtSubUnitName.Text) Then
            errProvider.SetError(txtSubUnitName, "")
            txtSubUnitName.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtSubUnitName, "Nu este o valoare alfanumerica.")
            txtSubUnitName.BackColor = Color.Pink
        End If
    End Sub
    Private Sub txtTronson_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTronson.Validating
        Dim c As Color
        If txtTronson.Text = "" OrElse frmSalvare.IsAlphaNum(txtTronson.Text) Then
            errProvider.SetError(txtTronson, "")
            txtTronson.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtTronson, "Nu este o valoare alfanumerica.")
            txtTronson.BackColor = Color.Pink
        End If
    End Sub


    Private Sub txtNotes_Click(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNotes.Validating
        Dim c As Color
        If txtNotes.Text = "" OrElse frmSalvare.IsAlphaNum(txtNotes.Text) Then
            errProvider.SetError(txtNotes, "")
            txtNotes.BackColor = SystemColors.Window
        Else
            errProvider.SetError(txtNotes, "Nu este o valoare alfanumerica.")
            txtNotes.BackColor = Color.Pink
        End If
    End Sub


    ''' <summary>
    ''' Takes an untyped value, converted to Boolean when stored. Callers set it before showing the
    ''' form, so that SaveAddress enforces an intravilan address.
    ''' </summary>
    Public WriteOnly Property setAdrPersoana()
        Set(ByVal value)

            booAdrPersoana = value

        End Set
    End Property


    ''' <summary>
    ''' Holds the ten digits followed by the lowercase Latin letters.
    ''' </summary>
    Const sAlphaNum As String = "0123456789" _
                          & "abcdefghijklmnopqrstuvwxyz"


End Class
