' A dialog that edits one land record: it either fills its controls from an existing row or takes
' a fresh row from _cgfile.Land on load. It also checks the user's input and writes it back into
' that same row. Per-field Validating handlers only mark bad text with the error provider and a
' pink background. SaveImmovable is the real gate, and cmdOk closes the dialog with OK only after
' it returns True. Callers set _currentland before showing the form to edit a row, or leave it
' Nothing to create one, and then read _currentland and _isnew afterwards.
Imports System.ComponentModel

Public Class frmImobil
    Dim booEditare As Boolean = False
    ''' <summary>
    ''' Row being edited. It is shared with the caller, so every value SaveImmovable writes lands
    ''' directly in this row.
    ''' </summary>
    Public _currentland As CGXML.LandRow
    ''' <summary>
    ''' True only when the row was created in frmImobil_Load because no row was supplied.
    ''' </summary>
    Public _isnew As Boolean = False
    ''' <summary>
    ''' Untyped property that only stores and returns booEditare. Nothing else in this form reads
    ''' the flag.
    ''' </summary>
    Public Property esteEditare()
        Get
            Return booEditare
        End Get
        Set(ByVal value)
            booEditare = value
        End Set
    End Property
    Private Sub frmImobil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no supplied row, the controls stay as the designer left them, and a new row is
        ' created to receive the values on save.
        If _currentland Is Nothing Then
            _currentland = _cgfile.Land.NewLandRow
            _isnew = True
        Else
            PopulateControls()
        End If
    End Sub
    ''' <summary>
    ''' Copies each non-null column into its control. Null columns leave the control untouched, so a
    ''' field stays blank rather than throwing on access to a null typed column.
    ''' </summary>
    Private Sub PopulateControls()
        If Not _currentland.IsCADGENNONull Then txtCADGENNO.Text = _currentland.CADGENNO.ToString
        If Not _currentland.IsCADSECTORNull Then txtCADSECTOR.Text = _currentland.CADSECTOR.ToString
        If Not _currentland.IsE2IDENTIFIERNull Then txtE2IDENTIFIER.Text = _currentland.E2IDENTIFIER.ToString
        If Not _currentland.IsTOPONONull Then txtTOPONO.Text = _currentland.TOPONO.ToString
        If Not _currentland.IsPAPERCADNONull Then txtPAPERCADNO.Text = _currentland.PAPERCADNO.ToString
        If Not _currentland.IsPAPERLBNONull Then txtPAPERLBNO.Text = _currentland.PAPERLBNO.ToString
        If Not _currentland.IsTAXVALUENull Then txtTAXVALUE.Text = _currentland.TAXVALUE.ToString
        If Not _currentland.IsNOTESNull Then txtNOTES.Text = _currentland.NOTES.ToString
        ' Both checkbox captions start as the combined "either/or" wording. They keep it only when
        ' the matching column is null.
        chkEnclosed.Text = "Imobil Imprejmuit/Neimprejmuit"
        chkCoArea.Text = "Zona Cooperativizata/Necooperativizata"
        If Not _currentland.IsCOAREANull Then
            ' Setting Checked raises CheckedChanged, which also updates the caption. The explicit
            ' CheckState and Text lines below give the same result.
            chkCoArea.Checked = _currentland.COAREA
            If _currentland.COAREA Then
                chkCoArea.CheckState = CheckState.Checked
                chkCoArea.Text = "Zona Cooperativizata"
            Else
                chkCoArea.CheckState = CheckState.Unchecked
                chkCoArea.Text = "Zona Necooperativizata"
            End If
        End If


        If Not _currentland.IsENCLOSEDNull Then
            chkEnclosed.Checked = _currentland.ENCLOSED
            If _currentland.ENCLOSED Then
                chkEnclosed.CheckState = CheckState.Checked
                chkEnclosed.Text = "Imobil Imprejmuit"
            Else
                chkEnclosed.CheckState = CheckState.Unchecked
                chkEnclosed.Text = "Imobil Neimprejmuit"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs every check before stopping, so each failing field shows its own message box. For
    ''' example, an empty CADGENNO plus a non-numeric tax value produces two boxes, then one False.
    ''' The row changes only when all checks pass.
    ''' </summary>
    Public Function SaveImmovable() As Boolean
        Dim valid As Boolean = True
        ' CADGENNO is the only required field. Empty or whitespace-only text fails here, and any
        ' other text must pass IsNumeric.
        If Trim(txtCADGENNO.Text) = "" Then
            MsgBox("Completati numarul de publicare din cadastru sistematic.", MsgBoxStyle.Critical, "Validare Imobil")
            valid = False
        ElseIf Not IsNumeric(Trim(txtCADGENNO.Text)) Then
            MsgBox("Numarul de publicare din cadastru sistematic trebuie sa fie o valoare numerica.", MsgBoxStyle.Critical, "Validare Imobil")
            valid = False
        End If
        ' Tax value and electronic identifier are optional, so they are checked only when
        ' something other than spaces was typed.
        If Trim(txtTAXVALUE.Text) <> "" AndAlso Not IsNumeric(txtTAXVALUE.Text) Then
            MsgBox("Valoarea de impozitare trebuie sa fie o valoare numerica.", MsgBoxStyle.Critical, "Validare Imobil")
            valid = False
        End If
        If Trim(txtE2IDENTIFIER.Text) <> "" AndAlso Not IsNumeric(txtE2IDENTIFIER.Text) Then
            MsgBox("Identificatorul electronic trebuie sa fie o valoare numerica.", MsgBoxStyle.Critical, "Validare Imobil")
            valid = False
        End If
        ' An Indeterminate checkbox means the user never chose a side. Saving is refused until
        ' both boxes are set.
        If chkCoArea.CheckState = CheckState.Indeterminate Then
            MsgBox("Nu ati specificat daca imobilul face parte dintr-o zona cooperativizata sau o zona necooperativizata.", MsgBoxStyle.Critical, "Validare Imobil")
            valid = False
        End If
        If chkEnclosed.CheckState = CheckState.Indeterminate Then
            MsgBox("Nu ati specificat daca imobilul este imprejmuit sau neimprejmuit.", MsgBoxStyle.Critical, "Validare Imobil")
            valid = False
        End If
        If Not valid Then Return valid
        _currentland.ISNEW = True
        ' Text values are trimmed before assignment. Conversion to each column's type is left to
        ' the typed row's setters; for example, "  123 " is stored from "123".
        _currentland.CADGENNO = Trim(txtCADGENNO.Text)
        _currentland.CADSECTOR = Trim(txtCADSECTOR.Text)
        _currentland.PAPERCADNO = Trim(txtPAPERCADNO.Text)
        _currentland.PAPERLBNO = Trim(txtPAPERLBNO.Text)
        _currentland.TOPONO = Trim(txtTOPONO.Text)
        _currentland.E2IDENTIFIER = Trim(txtE2IDENTIFIER.Text)
        _currentland.ENCLOSED = chkEnclosed.Checked
        _currentland.COAREA = chkCoArea.Checked
        ' An empty tax value is stored as a database null instead of an empty string, so that
        ' PopulateControls later skips it.
        If Trim(txtTAXVALUE.Text) <> "" Then
            _currentland.TAXVALUE = Trim(txtTAXVALUE.Text)
        Else
            _currentland.SetTAXVALUENull()
        End If
        _currentland.NOTES = Trim(txtNOTES.Text)


        Return True
    End Function
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' On failed validation the dialog stays open with the user's input intact.
        If Not SaveImmovable() Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Like the handlers below, this one never sets e.Cancel. Focus can still leave the field, and
    ''' the marking is only visual. Empty text clears the mark.
    ''' </summary>
    Private Sub txtNOTES_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNOTES.Validating
        If txtNOTES.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(txtNOTES.Text) Then
            errProvider.SetError(txtNOTES, "Nu este o valoare alfanumerica.")
            txtNOTES.BackColor = Color.Pink
        Else
            errProvider.SetError(txtNOTES, "")
            txtNOTES.BackColor = SystemColors.Window
        End If

    End Sub

    Private Sub txtPAPERCADNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAPERCADNO.Validating
        If txtPAPERCADNO.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(txtPAPERCADNO.Text) Then
            errProvider.SetError(txtPAPERCADNO, "Nu este o valoare alfanumerica.")
            txtPAPERCADNO.BackColor = Color.Pink
        Else
            errProvider.SetError(txtPAPERCADNO, "")
            txtPAPERCADNO.BackColor = SystemColors.Window
        End If

    End Sub

    Private Sub txtPAPERLBNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAPERLBNO.Validating
        If txtPAPERLBNO.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(txtPAPERLBNO.Text) Then
            errProvider.SetError(txtPAPERLBNO, "Nu este o valoare alfanumerica.")
            txtPAPERLBNO.BackColor = Color.Pink
        Else
            errProvider.SetError(txtPAPERLBNO, "")
            txtPAPERLBNO.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtTOPONO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTOPONO.Validating
        If txtTOPONO.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(txtTOPONO.Text) Then
            errProvider.SetError(txtTOPONO, "Nu este o valoare alfanumerica.")
            txtTOPONO.BackColor = Color.Pink
        Else
            errProvider.SetError(txtTOPONO, "")
            txtTOPONO.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' This handler applies the same numeric rule that SaveImmovable enforces for the tax value, so
    ''' the user sees the problem before pressing OK.
    ''' </summary>
    Private Sub txtTAXVALUE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTAXVALUE.Validating
        If txtTAXVALUE.Text <> "" AndAlso Not IsNumeric(txtTAXVALUE.Text) Then
            errProvider.SetError(txtTAXVALUE, "Nu este o valoare numerica.")
            txtTAXVALUE.BackColor = Color.Pink
        Else
            errProvider.SetError(txtTAXVALUE, "")
            txtTAXVALUE.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtCADSECTOR_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCADSECTOR.Validating
        ' There is no empty-text exception here: IsNumeric returns False for empty text, so a
        ' blank sector is marked even though SaveImmovable accepts it.
        If Not IsNumeric(txtCADSECTOR.Text) Then
            errProvider.SetError(txtCADSECTOR, "Nu este o valoare numerica.")
            txtCADSECTOR.BackColor = Color.Pink
        Else
            errProvider.SetError(txtCADSECTOR, "")
            txtCADSECTOR.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtCADGENNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCADGENNO.Validating
        ' Flags the required number as soon as focus leaves it. Empty text is marked too, matching
        ' the required-field check in SaveImmovable.
        If Not IsNumeric(txtCADGENNO.Text) Then
            errProvider.SetError(txtCADGENNO, "Nu este o valoare numerica.")
            txtCADGENNO.BackColor = Color.Pink
        Else
            errProvider.SetError(txtCADGENNO, "")
            txtCADGENNO.BackColor = SystemColors.Window
        End If
    End Sub


    ''' <summary>
    ''' Keeps the caption in step with the box, so the label always names the option currently
    ''' chosen.
    ''' </summary>
    Private Sub chkEnclosed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnclosed.CheckedChanged
        If chkEnclosed.Checked = True Then
            chkEnclosed.Text = "Imobil Imprejmuit"
        ElseIf chkEnclosed.Checked = False Then
            chkEnclosed.Text = "Imobil Neimprejmuit"
        Else
            chkEnclosed.Text = "Imobil Imprejmuit/Neimprejmuit"
        End If
    End Sub

    Private Sub chkCoArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCoArea.CheckedChanged
        If chkCoArea.Checked = True Then
            chkCoArea.Text = "Zona Cooperativizata"
        ElseIf chkCoArea.Checked = False Then
            chkCoArea.Text = "Zona Necooperativizata"
        Else
            chkCoArea.Text = "Zona Cooperativizata/Necooperativizata"
        End If
    End Sub
End Class
