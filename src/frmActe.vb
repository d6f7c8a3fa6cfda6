' Provides a dialog for creating or editing a single deed row. On load it fills the deed-type and
' currency combos from copies of the shared nomenclator Dictionary table, then either starts a new
' detached row from _cgfile.Deed or loads the row the caller passed in. SaveDeed checks every
' field, shows one message box per problem, and writes into the row only when all checks pass. The
' OK button closes with DialogResult.OK only after a successful save. The Validating handlers just
' colour fields and set errProvider messages as the user leaves them; they never block focus or
' saving.
Imports GenerareCG.CGXML

Public Class frmActe

    ''' <summary>
    ''' Set this before the form loads to edit an existing row; if it is left Nothing, Load creates
    ''' a new row, which this form does not add to the table.
    ''' </summary>
    Public _currentdeed As DeedRow

    Private booInputIncorect As Boolean = False
    ''' <summary>
    ''' True when the form opened an existing row, False when it started a new one.
    ''' </summary>
    Private booEditare As Boolean = False

    Private Sub frmActe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos must be bound before PopulateControls runs, because setting SelectedValue
        ' needs the DataSource already in place.
        PopulateDictionaries()

        If _currentdeed Is Nothing Then
            _currentdeed = _cgfile.Deed.NewDeedRow
            booEditare = False
        Else
            PopulateControls()
            booEditare = True

        End If
    End Sub

    Private Sub PopulateDictionaries()
        ' Each combo gets its own copy of the table, so its RowFilter and Sort on DefaultView do
        ' not affect the other combo or the shared nomenclator.
        Dim dvDeedTypes As DataTable = _nomenclator.Tables("Dictionary").Copy()
        dvDeedTypes.DefaultView.RowFilter = "DICTIONARYCODE = 'DOCT'"
        dvDeedTypes.DefaultView.Sort = "DICTIONARYITEMNAME"
        cmbDeedType.DataSource = dvDeedTypes
        cmbDeedType.ValueMember = "DICTIONARYITEMCODE"
        cmbDeedType.DisplayMember = "DICTIONARYITEMNAME"

        Dim dvCurrency As DataTable = _nomenclator.Tables("Dictionary").Copy()
        dvCurrency.DefaultView.RowFilter = "DICTIONARYCODE = 'CURRENCY'"
        dvCurrency.DefaultView.Sort = "DICTIONARYITEMNAME"
        cmbCurrency.DataSource = dvCurrency
        cmbCurrency.ValueMember = "DICTIONARYITEMCODE"
        cmbCurrency.DisplayMember = "DICTIONARYITEMNAME"
        ' Currency starts with nothing selected, so that no value is the default; deed type gets
        ' no such reset here.
        cmbCurrency.SelectedIndex = -1

    End Sub
    Private Sub PopulateControls()
        txtDeedNumber.Text = _currentdeed.DEEDNUMBER

        If _currentdeed.IsDEEDDATENull Then
            txtDeedDate.Text = ""
        Else
            txtDeedDate.Text = Format(_currentdeed.DEEDDATE, "dd.MM.yyyy")
        End If
        ' An empty DEEDTYPE leaves no selection, so SaveDeed will require the user to pick one.
        If _currentdeed.DEEDTYPE <> "" Then
            cmbDeedType.SelectedValue = _currentdeed.DEEDTYPE
        Else
            cmbDeedType.SelectedIndex = -1
        End If
        txtDeedAuthority.Text = _currentdeed.AUTHORITY
        If Not _currentdeed.IsNOTESNull Then
            txtNotes.Text = _currentdeed.NOTES.ToString
        End If
        If Not _currentdeed.IsVALUECURRENCYNull Then
            cmbCurrency.SelectedValue = _currentdeed.VALUECURRENCY.ToString
        End If
        If Not _currentdeed.IsVALUEAMOUNTNull Then
            txtValueAmount.Text = _currentdeed.VALUEAMOUNT.ToString
        End If
    End Sub
    ''' <summary>
    ''' Runs every check without stopping at the first failure, so several messages can appear in
    ''' turn; the row is changed only if all checks pass.
    ''' </summary>
    Public Function SaveDeed() As Boolean
        Dim deedtype As String
        SaveDeed = True

        If Trim(txtDeedNumber.Text) = "" Then
            MsgBox("Nu ati completat numarul documentului.", MsgBoxStyle.Exclamation, "Validare Document")
            SaveDeed = False
        End If

        ' With ro-RO active, IsDate and DateValue parse the masked text in that culture's
        ' day-first order. Both exit paths below switch back to en-US.
        My.Application.ChangeCulture("ro-RO")

        If Not txtDeedDate.MaskCompleted Then
            MsgBox("Nu ati completat data documentului.", MsgBoxStyle.Exclamation, "Validare Document")
            SaveDeed = False
        ElseIf txtDeedDate.MaskCompleted Then
            If Not IsDate(txtDeedDate.Text) And txtDeedDate.Text <> "00/00/0000" Then
                MsgBox("Data introdusa este incorecta. Verificati data introdusa sau setarile din Regional Settings", MsgBoxStyle.Exclamation, "Validare Document")
                SaveDeed = False
            ElseIf (DateValue(txtDeedDate.Text) > Date.Now) Then
                MsgBox("Data introdusa este incorecta. Verificati data introdusa deoarece este mai mare ca data curenta", MsgBoxStyle.Exclamation, "Validare Document")
                SaveDeed = False
            End If
        End If

        If cmbDeedType.SelectedIndex = -1 Then
            MsgBox("Nu ati selectat tipul documentului.", MsgBoxStyle.Exclamation, "Validare Document")
            SaveDeed = False
        End If

        If Trim(txtDeedAuthority.Text) = "" Then
            MsgBox("Nu ati completat autoritatea emitenta a documentului.", MsgBoxStyle.Exclamation, "Validare Document")
            SaveDeed = False
        Else
            testalfanumeric(txtDeedAuthority.Text.ToString)
            If booInputIncorect = True Then
                MsgBox("Numele autoritatii emitente a documentului trebuie sa fie alfanumeric.", MsgBoxStyle.Exclamation, "Validare Document")
                SaveDeed = False
                txtDeedAuthority.Focus()
            End If
        End If

        ' Currency and amount must be given together or both left empty. This rule and the next
        ' cover the two mismatched cases.
        If cmbCurrency.SelectedIndex >= 0 AndAlso Trim(txtValueAmount.Text) = "" Then
            MsgBox("Ati selectat o moneda, fie completati valoarea actualui sau anulati selectia monedei apasand DELETE pe lista.", MsgBoxStyle.Exclamation, "Validare Document")
            SaveDeed = False
        End If

        If cmbCurrency.SelectedIndex < 0 AndAlso Trim(txtValueAmount.Text) <> "" Then
            MsgBox("Ati selectat o valoare a actului fara a completa moneda, fie selectati moneda sau stergeti valoarea actului.", MsgBoxStyle.Exclamation, "Validare Document")
            SaveDeed = False
        End If


        If SaveDeed = False Then
            My.Application.ChangeCulture("en-US")
            Return SaveDeed
        End If

        If txtDeedDate.MaskCompleted Then
            _currentdeed.DEEDDATE = DateValue(txtDeedDate.Text)
        Else
            _currentdeed.SetDEEDDATENull()
        End If


        ' Trimmed values are stored, so leading and trailing spaces never reach the row.
        _currentdeed.DEEDNUMBER = Trim(txtDeedNumber.Text)
        deedtype = cmbDeedType.SelectedValue.ToString()
        _currentdeed.DEEDTYPE = CStr(cmbDeedType.SelectedValue)
        _currentdeed.NOTES = txtNotes.Text
        If cmbCurrency.SelectedIndex >= 0 Then
            ' Assigned while ro-RO is still the current culture, so any conversion of this text
            ' uses that culture's separators.
            _currentdeed.VALUEAMOUNT = txtValueAmount.Text
            _currentdeed.VALUECURRENCY = CStr(cmbCurrency.SelectedValue)

        Else
            _currentdeed.SetVALUEAMOUNTNull()
            _currentdeed.SetVALUECURRENCYNull()
        End If

        _currentdeed.AUTHORITY = Trim(txtDeedAuthority.Text)
        ' Requires _cgfile.FileDescription to hold at least one row; every deed is tied to the
        ' FILEID of the first row.
        _currentdeed.FILEID = CType(_cgfile.FileDescription.Rows(0), FileDescriptionRow).FILEID
        My.Application.ChangeCulture("en-US")
        Return True
    End Function

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click


        ' On a failed validation the dialog stays open with the user's input intact.
        If SaveDeed() = False Then
            Return
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()


    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub cmbDeedType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDeedType.KeyDown
        ' KeyData matches only a plain Delete press. The currency handler tests KeyCode, which
        ' also fires when modifier keys are held.
        If e.KeyData = Keys.Delete Then
            cmbDeedType.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Only resets booInputIncorect to False; the text passed in is not examined.
    ''' </summary>
    Private Sub testalfanumeric(ByVal textacte As String)
        booInputIncorect = False
    End Sub

    Private Sub cmbCurrency_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCurrency.KeyDown
        If e.KeyCode = Keys.Delete Then
            cmbCurrency.SelectedIndex = -1
        End If
    End Sub

    Private Sub txtDeedAuthority_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDeedAuthority.Validating
        ' Sets no e.Cancel, so focus can still move on. The pink colour and error text are visual
        ' hints that SaveDeed does not read.
        If frmSalvare.IsAlphaNum(txtDeedAuthority.Text) = False Then
            errProvider.SetError(txtDeedAuthority, "Nu este o valoare alfanumerica.")
            txtDeedAuthority.BackColor = Drawing.Color.Pink
        Else
            errProvider.SetError(txtDeedAuthority, "")
            txtDeedAuthority.BackColor = Drawing.SystemColors.Window

        End If
    End Sub

    Private Sub txtDeedNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDeedNumber.Validating
        If frmSalvare.IsAlphaNum(txtDeedNumber.Text) = False Then
            errProvider.SetError(txtDeedNumber, "Nu este o valoare alfanumerica.")
            txtDeedNumber.BackColor = Drawing.Color.Pink
        Else
            errProvider.SetError(txtDeedNumber, "")
            txtDeedNumber.BackColor = Drawing.SystemColors.Window
        End If

    End Sub

    Private Sub txtNotes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNotes.Validating
        ' An empty note is accepted; only non-empty text is tested with IsAlphaNum.
        If txtNotes.Text <> "" AndAlso frmSalvare.IsAlphaNum(txtNotes.Text) = False Then
            errProvider.SetError(txtNotes, "Nu este o valoare alfanumerica.")
            txtNotes.BackColor = Drawing.Color.Pink
        Else
            errProvider.SetError(txtNotes, "")
            txtNotes.BackColor = Drawing.SystemColors.Window
        End If
    End Sub

    Private Sub txtValueAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtValueAmount.Validating
        ' An empty amount is accepted here. IsNumeric follows whatever culture is current when the
        ' field loses focus, which after a save attempt is en-US.
        If txtValueAmount.Text <> "" And IsNumeric(txtValueAmount.Text) = False Then
            errProvider.SetError(txtValueAmount, "Nu este o valoare numerica.")
            txtValueAmount.BackColor = Drawing.Color.Pink
        Else
            errProvider.SetError(txtValueAmount, "")
            txtValueAmount.BackColor = Drawing.SystemColors.Window
        End If
    End Sub
End Class
