''' <summary>
''' Edits a holder of a registration. The caller sets _currentperson to edit a row, or leaves it
''' Nothing for a new one: OK then makes the row, which the caller adds to the Person table.
''' </summary>
Public Class frmPerson
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing means a new holder; after a successful OK it holds the edited or newly made row,
    ''' which SavePerson does not add to the Person table.
    ''' </summary>
    Public _currentperson As CGXML.PersonRow
    ''' <summary>
    ''' The address chosen in frmAdresa; a new row is added to the Address table only on OK.
    ''' </summary>
    Private _adresa As CGXML.AddressRow

    Friend WithEvents rbPhysical As New RadioButton
    Friend WithEvents rbLegal As New RadioButton
    Friend WithEvents txtLastName As New TextBox
    Friend WithEvents txtFirstName As New TextBox
    Friend WithEvents txtFatherInitial As New TextBox
    Friend WithEvents txtIdCode As New TextBox
    Friend WithEvents cmbCitizenship As New ComboBox
    Friend WithEvents cmbIdCardType As New ComboBox
    Friend WithEvents chkDefunct As New CheckBox
    Friend WithEvents chkIdentified As New CheckBox
    Friend WithEvents txtNotes As New TextBox
    Friend WithEvents txtAddress As New TextBox
    Friend WithEvents cmdAddress As New Button
    Friend WithEvents cmdOk As New Button
    Friend WithEvents cmdCancel As New Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Text = "Titular"
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.ClientSize = New Size(470, 400)
        rbPhysical.Text = "Persoana fizica"
        rbPhysical.Checked = True
        rbPhysical.SetBounds(150, 10, 130, 22)
        rbLegal.Text = "Persoana juridica"
        rbLegal.SetBounds(290, 10, 140, 22)
        Me.Controls.AddRange(New Control() {rbPhysical, rbLegal})
        AddRow("Nume / Denumire:", txtLastName, 40)
        AddRow("Prenume:", txtFirstName, 70)
        AddRow("Initiala tatalui:", txtFatherInitial, 100)
        AddRow("CNP / CUI:", txtIdCode, 130)
        AddRow("Cetatenie:", cmbCitizenship, 160)
        AddRow("Act de identitate:", cmbIdCardType, 190)
        chkIdentified.Text = "Identificat"
        chkIdentified.Checked = True
        chkIdentified.SetBounds(150, 220, 120, 22)
        chkDefunct.Text = "Defunct"
        chkDefunct.SetBounds(290, 220, 120, 22)
        Me.Controls.AddRange(New Control() {chkIdentified, chkDefunct})
        AddRow("Mentiuni:", txtNotes, 250)
        txtAddress.ReadOnly = True
        txtAddress.Multiline = True
        AddRow("Adresa:", txtAddress, 280)
        txtAddress.Height = 44
        cmdAddress.Text = "Adresa..."
        cmdAddress.SetBounds(150, 330, 100, 26)
        cmdOk.Text = "OK"
        cmdOk.SetBounds(270, 365, 90, 26)
        cmdCancel.Text = "Renunta"
        cmdCancel.SetBounds(370, 365, 90, 26)
        Me.Controls.AddRange(New Control() {cmdAddress, cmdOk, cmdCancel})
        Me.AcceptButton = cmdOk
        Me.CancelButton = cmdCancel
        txtLastName.MaxLength = 500
        txtFirstName.MaxLength = 200
        txtFatherInitial.MaxLength = 50
        txtIdCode.MaxLength = 50
        txtNotes.MaxLength = 2000
    End Sub

    ''' <summary>
    ''' Lays out one labelled field with the label at x 10 and the control at x 150, 310 wide; the
    ''' label sits 3 pixels lower, so top 40 puts it at 43.
    ''' </summary>
    Private Sub AddRow(ByVal text As String, ByVal control As Control, ByVal top As Integer)
        Dim label As New Label
        label.Text = text
        label.SetBounds(10, top + 3, 135, 20)
        control.SetBounds(150, top, 310, 22)
        Me.Controls.AddRange(New Control() {label, control})
    End Sub

    Private Sub frmPerson_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are bound before the row is read, so setting SelectedValue below can find the
        ' matching item.
        BindDictionary(cmbCitizenship, "COUNTRY")
        BindDictionary(cmbIdCardType, "IDCARDTYPE")
        ' A new holder keeps the defaults set in InitializeComponent: physical person, identified,
        ' and nothing chosen in the combos.
        If _currentperson Is Nothing Then Return
        With _currentperson
            txtLastName.Text = .LASTNAME
            txtFirstName.Text = .FIRSTNAME
            txtFatherInitial.Text = .FATHERINITIAL
            ' After the names, so that a legal person's first name and initial are cleared.
            rbLegal.Checked = Not .ISPHYSICAL
            txtIdCode.Text = .IDCODE
            txtNotes.Text = .NOTES
            If Not .IsCITIZENSHIPCOUNTRYNull Then cmbCitizenship.SelectedValue = .CITIZENSHIPCOUNTRY
            If Not .IsIDCARDTYPENull Then cmbIdCardType.SelectedValue = .IDCARDTYPE
            If Not .IsDEFUNCTNull Then chkDefunct.Checked = .DEFUNCT
            If Not .IsIDENTIFIEDNull Then chkIdentified.Checked = .IDENTIFIED
            ' If the ADDRESSID is not in the Address table, _adresa stays Nothing and is passed to
            ' ShowAddress as such.
            If Not .IsADDRESSIDNull Then _adresa = _cgfile.Address.FindByADDRESSID(.ADDRESSID)
        End With
        txtAddress.Text = frmMain.ShowAddress(_adresa)
    End Sub

    ''' <summary>
    ''' Each combo gets its own copy of the dictionary, filtered to one code, with nothing chosen.
    ''' </summary>
    Private Sub BindDictionary(ByVal combo As ComboBox, ByVal code As String)
        ' Copying the table lets each combo keep its own RowFilter on its own DefaultView, which
        ' the binding uses, without filtering the shared dictionary.
        Dim tmp As DataTable = _nomenclator.Tables("Dictionary").Copy
        tmp.DefaultView.RowFilter = "DICTIONARYCODE='" & code & "'"
        combo.DropDownStyle = ComboBoxStyle.DropDownList
        combo.ValueMember = "DICTIONARYITEMCODE"
        combo.DisplayMember = "DICTIONARYITEMNAME"
        combo.DataSource = tmp
        ' Binding selects the first item, so the index is reset here, and a combo left unset is
        ' later saved as null.
        combo.SelectedIndex = -1
    End Sub

    Private Sub cmbDictionary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCitizenship.KeyDown, cmbIdCardType.KeyDown
        ' Delete clears the choice, which SavePerson then stores as a null citizenship or card
        ' type.
        If e.KeyCode = Keys.Delete Then CType(sender, ComboBox).SelectedIndex = -1
    End Sub

    Private Sub rbPhysical_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPhysical.CheckedChanged
        ' A legal person has no first name or father's initial, so the boxes are disabled and
        ' emptied, and SavePerson then writes empty strings.
        txtFirstName.Enabled = rbPhysical.Checked
        txtFatherInitial.Enabled = rbPhysical.Checked
        If Not rbPhysical.Checked Then
            txtFirstName.Text = ""
            txtFatherInitial.Text = ""
        End If
    End Sub

    Private Sub cmdAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddress.Click
        Dim cmForm As New frmAdresa
        cmForm._currentaddress = _adresa
        cmForm.setAdrPersoana = True
        m_frmPerson = Me
        If cmForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' On OK this form takes whatever address frmAdresa left, which may be a row not yet in
            ' the Address table; it is added there only in SavePerson.
            _adresa = cmForm._currentaddress
            txtAddress.Text = frmMain.ShowAddress(_adresa)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is freed here.
        cmForm.Dispose()
    End Sub

    ''' <summary>
    ''' Every check shows its own message; nothing is written unless all pass.
    ''' </summary>
    Private Function SavePerson() As Boolean
        Dim valid As Boolean = True
        If Trim(txtLastName.Text) = "" OrElse Not frmSalvare.IsAlphaNum(txtLastName.Text) Then
            MsgBox("Nu ati completat numele sau denumirea titularului.", MsgBoxStyle.Exclamation, "Validare titular")
            valid = False
        End If
        ' The first name is required only for a physical person.
        If rbPhysical.Checked AndAlso (Trim(txtFirstName.Text) = "" OrElse Not frmSalvare.IsAlphaNum(txtFirstName.Text)) Then
            MsgBox("Nu ati completat prenumele persoanei fizice.", MsgBoxStyle.Exclamation, "Validare titular")
            valid = False
        End If
        ' The identity code may be empty; otherwise its trimmed text must pass IsNumeric.
        If Trim(txtIdCode.Text) <> "" AndAlso Not IsNumeric(Trim(txtIdCode.Text)) Then
            MsgBox("CNP-ul sau CUI-ul introdus nu este o valoare numerica.", MsgBoxStyle.Exclamation, "Validare titular")
            valid = False
        End If
        If txtNotes.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(txtNotes.Text) Then
            MsgBox("Mentiunile trebuie sa fie o valoare alfanumerica.", MsgBoxStyle.Exclamation, "Validare titular")
            valid = False
        End If
        If Not valid Then Return False

        ' A new row is created only here, after all checks pass, so a cancelled or invalid dialog
        ' never makes a row.
        If _currentperson Is Nothing Then _currentperson = _cgfile.Person.NewPersonRow
        With _currentperson
            .ISPHYSICAL = rbPhysical.Checked
            .LASTNAME = Trim(txtLastName.Text)
            .FIRSTNAME = Trim(txtFirstName.Text)
            .FATHERINITIAL = Trim(txtFatherInitial.Text)
            .IDCODE = Trim(txtIdCode.Text)
            ' Notes are stored untrimmed, unlike the name and code fields.
            .NOTES = txtNotes.Text
            If cmbCitizenship.SelectedIndex >= 0 Then .CITIZENSHIPCOUNTRY = CStr(cmbCitizenship.SelectedValue) Else .SetCITIZENSHIPCOUNTRYNull()
            If cmbIdCardType.SelectedIndex >= 0 Then .IDCARDTYPE = CStr(cmbIdCardType.SelectedValue) Else .SetIDCARDTYPENull()
            .DEFUNCT = chkDefunct.Checked
            .IDENTIFIED = chkIdentified.Checked
            ' With no address chosen, ADDRESSID is left as it was, so an edited holder keeps any
            ' earlier address.
            If _adresa IsNot Nothing Then
                ' The lookup by ADDRESSID stops an address that is already in the table from being
                ' added a second time.
                If _cgfile.Address.FindByADDRESSID(_adresa.ADDRESSID) Is Nothing Then _cgfile.Address.AddAddressRow(_adresa)
                .ADDRESSID = _adresa.ADDRESSID
            End If
            ' FILEID comes from the first FileDescription row and is left unset when that table is
            ' empty.
            If _cgfile.FileDescription.Rows.Count > 0 Then .FILEID = _cgfile.FileDescription(0).FILEID
        End With
        Return True
    End Function

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A failed check keeps the dialog open with the user's input intact.
        If Not SavePerson() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
