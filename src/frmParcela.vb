''' <summary>
''' Dialog for editing one parcel row. On load it fills the use-category combo from the dictionary
''' table. It then either creates a new row with a proposed number or copies an existing row's
''' fields into the controls. While the user moves between fields, the Validating handlers mark bad
''' entries with errProvider and a pink background. OK runs SaveParcel, which checks every field
''' again with message boxes and, only if all checks pass, writes the trimmed values into
''' currentParcel and closes with DialogResult.OK. Callers either assign currentParcel before
''' showing the form or leave it Nothing to get a new row.
''' </summary>
Public Class frmParcela
    ''' <summary>
    ''' Row being edited. frmParcela_Load creates it with NewParcelRow when it is Nothing, and
    ''' SaveParcel writes the accepted values into it.
    ''' </summary>
    Public currentParcel As CGXML.ParcelRow
    Private booInputIncorect As Boolean = False


    ''' <summary>
    ''' Runs every check before returning, so each invalid control turns pink and shows its own
    ''' message. It returns False on the first failing group and writes nothing. When editing is
    ''' False, the number is also compared against column 0 of every row in frmMain.dgParcels;
    ''' cmdOk_Click passes True, so on that path the grid loop is skipped.
    ''' </summary>
    Private Function SaveParcel(ByVal editing As Boolean) As Boolean
        Dim booReturn As Boolean = True
        If Not IsNumeric(txtNumber.Text) Then
            txtNumber.BackColor = Color.Pink
            MsgBox("Nu ati introdus numar parcela", MsgBoxStyle.Critical)
            booReturn = False
        Else
            txtNumber.BackColor = Color.White
        End If
        If frmMain.dgParcels.Rows.Count > 0 And Not editing Then
            txtNumber.BackColor = Color.Pink
            Dim iCount As Int16
            For iCount = 0 To frmMain.dgParcels.Rows.Count - 1
                If frmMain.dgParcels.Rows(iCount).Cells(0).Value = txtNumber.Text Then
                    txtNumber.BackColor = Color.Pink
                    MsgBox("Numar parcela introdus nu este unic.", MsgBoxStyle.Critical)
                    booReturn = False
                End If
            Next
        End If
        Dim parcel As DataRow
        ' Only parcels of the same land are compared. The row with the current PARCELID is
        ' skipped, so an edited parcel does not clash with itself. The stored number is
        ' upper-cased, and the typed text is compared trimmed and upper-cased.
        For Each parcel In _cgfile.Parcel.Select("LANDID=" & frmMain.currentlandid)
            If UCase(CType(parcel, CGXML.ParcelRow).NUMBER) = UCase(Trim(txtNumber.Text)) And _
            CType(parcel, CGXML.ParcelRow).PARCELID <> currentParcel.PARCELID Then
                txtNumber.BackColor = Color.Pink
                MsgBox("Numarul parcelei exista in lista curenta de parcele." & vbCrLf & "Completati numarul parcelei.", MsgBoxStyle.Critical)
                booReturn = False
                Exit For
            End If
        Next

        ' The current culture's group separator is replaced by its decimal separator before
        ' testing. For example, where the group separator is "." and the decimal separator is ",",
        ' "12.5" becomes "12,5" and passes as twelve and a half.
        If Not IsNumeric(Replace(txtMeasuredArea.Text, _
                           System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                           System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator _
                    )) Then
            txtMeasuredArea.BackColor = Color.Pink
            MsgBox("Suprafata masurata introdusa nu este o valoarea numerica.", MsgBoxStyle.Critical)
            booReturn = False
        Else
            ' The text is compared numerically with 0, so entries such as "0" or "00" are rejected
            ' even though they are numeric.
            If txtMeasuredArea.Text = 0 Then
                txtMeasuredArea.BackColor = Color.Pink
                MsgBox("Suprafata masurata nu trebuie sa aiba valoarea 0.", MsgBoxStyle.Critical)
                booReturn = False
            Else
                txtMeasuredArea.BackColor = Color.White
            End If
        End If


        If cmbUseCategory.SelectedItem Is Nothing Then
            cmbUseCategory.BackColor = Color.Pink
            MsgBox("Nu ati selectat categoria de folosinta a parcelei.", MsgBoxStyle.Critical)
            booReturn = False
        Else
            cmbUseCategory.BackColor = Color.White
        End If
        ' Tax value is optional: a blank box skips the check here and clears TAXVALUE to null
        ' below.
        If txtTaxValue.Text <> "" Then
            If Not IsNumeric(Replace(txtTaxValue.Text, _
                           System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                           System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator _
                    )) Then
                txtTaxValue.BackColor = Color.Pink
                MsgBox("Valoarea de impozitare introdusa nu este o valoarea numerica.", MsgBoxStyle.Critical)
                booReturn = False
            Else
                txtTaxValue.BackColor = Color.White
            End If
        End If
        ' Stops before the Try block, so a failed check leaves every field of currentParcel
        ' unchanged.
        If Not booReturn Then
            Return False
        End If
        ' Only the fields of currentParcel are set here; this method does not add the row to
        ' _cgfile.Parcel. If an assignment throws, the message is shown and False keeps the form
        ' open, but fields assigned before the failing one keep their new values.
        Try
            With currentParcel
                .LANDID = frmMain.currentlandid
                .NUMBER = Trim(txtNumber.Text)
                If txtMeasuredArea.Text <> "" Then
                    .MEASUREDAREA = Replace(txtMeasuredArea.Text, _
                           System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                           System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator _
                    )
                End If
                .USECATEGORY = cmbUseCategory.SelectedValue
                ' CheckState converts through its numeric value: Unchecked (0) gives False, while
                ' Checked (1) and Indeterminate (2) give True.
                .INTRAVILAN = CType(chkIntravilan.CheckState, Boolean)
                If txtTaxValue.Text <> "" Then
                    .TAXVALUE = Replace(txtTaxValue.Text, _
                          System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                          System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator _
                   )
                Else
                    .SetTAXVALUENull()
                End If
                .TITLENO = Trim(txtTitleNo.Text)
                .LANDPLOTNO = Trim(txtLandPlotNo.Text)
                .PARCELNO = Trim(txtParcelNo.Text)
                .TOPONO = Trim(txtTopoNo.Text)
                .NOTES = Trim(txtNotes.Text)
                ' CADGENNO gets the same trimmed text as NUMBER, matching what
                ' txtNumber_TextChanged mirrors into txtCadgenNo.
                .CADGENNO = Trim(txtNumber.Text)

            End With

            Return booReturn
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The form closes only when SaveParcel accepts every field; otherwise it stays open with
        ' the failing controls marked.
        If Not SaveParcel(True) Then
            Exit Sub
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' NUMBER, MEASUREDAREA, USECATEGORY and INTRAVILAN are read without null checks, while the
    ''' other columns are guarded with their Is...Null methods. Any error jumps to L0, shows the
    ''' description with the error number as the title, and leaves the controls not yet filled
    ''' empty.
    ''' </summary>
    Private Sub PopulateControls()

        On Error GoTo L0
        With currentParcel
            txtNumber.Text = .NUMBER
            txtMeasuredArea.Text = .MEASUREDAREA
            cmbUseCategory.SelectedValue = .USECATEGORY
            If .INTRAVILAN Then
                chkIntravilan.CheckState = CheckState.Checked
            Else
                chkIntravilan.CheckState = CheckState.Unchecked
            End If
            If Not .IsTAXVALUENull Then
                txtTaxValue.Text = .TAXVALUE
            End If
            If Not .IsTITLENONull Then
                txtTitleNo.Text = .TITLENO
            End If
            If Not .IsLANDPLOTNONull Then
                txtLandPlotNo.Text = .LANDPLOTNO
            End If
            If Not .IsPARCELNONull Then
                txtParcelNo.Text = .PARCELNO
            End If
            If Not .IsTOPONONull Then
                txtTopoNo.Text = .TOPONO
            End If
            If Not .IsNOTESNull Then
                txtNotes.Text = .NOTES
            End If
        End With
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
        Err.Clear()
    End Sub

    Private Sub frmParcela_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Works on a copy of the shared Dictionary table, so the computed Display column and the
        ' filter do not change _nomenclator itself.
        Dim dtUseCategories As DataTable = _nomenclator.Tables("Dictionary").Copy
        ' Restricts the combo to USECAT dictionary entries. Each entry's value is its item code,
        ' and its text reads "code - name" through the Display expression.
        dtUseCategories.DefaultView.RowFilter = "DICTIONARYCODE= 'USECAT'"
        Dim nameColumn As DataColumn = New DataColumn
        With nameColumn
            .DataType = System.Type.GetType("System.String")
            .ColumnName = "Display"
            .Expression = "DICTIONARYITEMCODE + ' - ' + DICTIONARYITEMNAME"
        End With
        dtUseCategories.Columns.Add(nameColumn)
        cmbUseCategory.ValueMember = "DICTIONARYITEMCODE"
        cmbUseCategory.DisplayMember = "Display"


        dtUseCategories.DefaultView.Sort = nameColumn.ColumnName
        cmbUseCategory.DataSource = dtUseCategories
        ' Starts with no category selected, so a new parcel must have one chosen before SaveParcel
        ' accepts it.
        cmbUseCategory.SelectedIndex = -1

        If currentParcel Is Nothing Then
            currentParcel = _cgfile.Parcel.NewParcelRow
            ' A new row gets the next free number for the current land as a proposal, which the
            ' user can overwrite.
            txtNumber.Text = GenerateParcelNo()
        Else
            PopulateControls()
            ' Runs validation on the active control so its error marker reflects the loaded value.
            Me.Validate()
        End If

    End Sub

    ''' <summary>
    ''' Returns one more than the highest NUMBER among parcels with the current land id. For numbers
    ''' 3, 7 and 5 it returns 8, and for a land with no parcels it returns 1. The land id is read
    ''' through Me.Owner, so the form must be shown with a frmMain owner.
    ''' </summary>
    Private Function GenerateParcelNo() As Integer
        Dim gg() As DataRow
        Dim parcelnumber As Integer = 0
        gg = _cgfile.Parcel.Select("LANDID=" & CType(Me.Owner, frmMain).currentlandid)
        Dim parcel As CGXML.ParcelRow
        For Each parcel In gg
            If parcel.NUMBER > parcelnumber Then parcelnumber = parcel.NUMBER
        Next
        Return parcelnumber + 1
    End Function

    Private Sub txtNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumber.TextChanged
        ' Keeps the read-only-looking cadgen box equal to the trimmed parcel number, the same
        ' value SaveParcel stores in CADGENNO.
        txtCadgenNo.Text = Trim(txtNumber.Text)
    End Sub

    ''' <summary>
    ''' Like the other Validating handlers, this one only sets the error text and colour and never
    ''' sets e.Cancel, so focus can still leave an invalid box. SaveParcel performs the blocking
    ''' checks.
    ''' </summary>
    Private Sub txtNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles txtNumber.Validating
        If Not IsNumeric(txtNumber.Text) Then
            Me.errProvider.SetError(txtNumber, _
            "Nu este o valoare numerica.")
            txtNumber.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(txtNumber, "")
            txtNumber.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtParcelNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
   Handles txtParcelNo.Validating
        ' An empty box counts as valid; otherwise the text must pass frmSalvare.IsAlphaNum.
        If txtParcelNo.Text = "" OrElse frmSalvare.IsAlphaNum(txtParcelNo.Text) Then
            Me.errProvider.SetError(txtParcelNo, "")
            txtParcelNo.BackColor = SystemColors.Window
        Else
            Me.errProvider.SetError(txtParcelNo, _
            "Nu este o valoare numerica.")
            txtParcelNo.BackColor = Color.Pink
        End If
    End Sub

    Private Sub txtMeasuredArea_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
   Handles txtMeasuredArea.Validating
        ' Unlike SaveParcel, this handler accepts an empty box and does not swap separators before
        ' IsNumeric.
        If txtMeasuredArea.Text = "" OrElse IsNumeric(txtMeasuredArea.Text) Then
            Me.errProvider.SetError(txtMeasuredArea, "")
            txtMeasuredArea.BackColor = SystemColors.Window
        Else
            Me.errProvider.SetError(txtMeasuredArea, _
            "Nu este o valoare numerica.")
            txtMeasuredArea.BackColor = Color.Pink
        End If
    End Sub
    Private Sub txtTaxValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTaxValue.Validating
        If txtTaxValue.Text = "" OrElse IsNumeric(txtTaxValue.Text) Then
            ' Numeric values must be strictly positive. For example, "0" and "-3" are flagged
            ' here, while a blank box is accepted.
            If IsNumeric(txtTaxValue.Text) AndAlso CType(txtTaxValue.Text, Double) <= 0 Then
                Me.errProvider.SetError(txtTaxValue, _
                "Valoarea de impozitare trebuie sa fie mai mare ca 0.")
                txtTaxValue.BackColor = Color.Pink
            Else
                Me.errProvider.SetError(txtTaxValue, "")
                txtTaxValue.BackColor = SystemColors.Window

            End If
        Else
            Me.errProvider.SetError(txtTaxValue, _
            "Nu este o valoare numerica.")
            txtTaxValue.BackColor = Color.Pink
        End If
    End Sub

    Private Sub txtTitleNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTitleNo.Validating
        ' Blank is allowed; any other text must pass frmSalvare.IsAlphaNum, as for the topo and
        ' land plot numbers below.
        If txtTitleNo.Text = "" OrElse frmSalvare.IsAlphaNum(txtTitleNo.Text) Then
            Me.errProvider.SetError(txtTitleNo, "")
            txtTitleNo.BackColor = SystemColors.Window
        Else
            Me.errProvider.SetError(txtTitleNo, _
            "Nu este o valoare alfanumerica.")
            txtTitleNo.BackColor = Color.Pink
        End If

    End Sub

    Private Sub txtTopoNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTopoNo.Validating
        If txtTopoNo.Text = "" OrElse frmSalvare.IsAlphaNum(txtTopoNo.Text) Then
            Me.errProvider.SetError(txtTopoNo, "")
            txtTopoNo.BackColor = SystemColors.Window
        Else
            Me.errProvider.SetError(txtTopoNo, _
            "Nu este o valoare alfanumerica.")
            txtTopoNo.BackColor = Color.Pink
        End If

    End Sub

    Private Sub txtLandPlotNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLandPlotNo.Validating
        If txtLandPlotNo.Text = "" OrElse frmSalvare.IsAlphaNum(txtLandPlotNo.Text) Then
            Me.errProvider.SetError(txtLandPlotNo, "")
            txtLandPlotNo.BackColor = SystemColors.Window
        Else
            Me.errProvider.SetError(txtLandPlotNo, _
            "Nu este o valoare alfanumerica.")
            txtLandPlotNo.BackColor = Color.Pink
        End If

    End Sub
End Class
