''' <summary>
''' Edits one building record belonging to the land parcel currently selected in frmMain. On load it
''' fills the destination dropdown and either creates a new detached BuildingRow, copying the land's
''' address into a new address row, or shows an existing row passed in through currentBuilding. The
''' per-field Validating handlers only flag controls; the OK button runs SaveBuilding, which repeats
''' the checks, writes the controls into currentBuilding and closes with DialogResult.OK only if
''' everything passed. intAdresaCladire carries the building's address id from Load and the address
''' button through to the save, and this form never adds currentBuilding to the Building table
''' itself.
''' </summary>
Public Class frmConstructie

    Private booInputIncorect As Boolean = False
    ''' <summary>
    ''' Row being edited; the caller sets it to edit an existing building, or leaves it Nothing so
    ''' Load creates a new detached row, and reads it back after an OK result.
    ''' </summary>
    Public currentBuilding As CGXML.BuildingRow
    ''' <summary>
    ''' ADDRESSID linked to this building, with 0 meaning none; it is copied into currentBuilding
    ''' only during SaveBuilding and only when nonzero.
    ''' </summary>
    Private intAdresaCladire As Integer = 0

    ''' <summary>
    ''' Runs every check without stopping at the first failure, so several message boxes can appear
    ''' in one click, and tints each bad control pink. Row fields are written only after all checks
    ''' pass; any exception ends in the Catch with the default False result.
    ''' </summary>
    Private Function SaveBuilding() As Boolean
        ' Despite its name, True here means the input is still valid; each failed check sets it to
        ' False.
        Dim blnInputIncorect As Boolean = True
        Dim currentBuildNo As String

        Try
            txtBuildNo.BackColor = SystemColors.Window
            currentBuildNo = Trim(txtBuildNo.Text)
            If currentBuildNo.Length = 0 Then
                txtBuildNo.BackColor = Color.Pink
                MsgBox("Nu a fost completat numarul constructiei." & vbCrLf & "Completati numarul constructiei (ex: C1, C2 etc).", _
                        MsgBoxStyle.Critical)
                blnInputIncorect = False
            End If
            ' An empty number skips the prefix checks, but the numeric check below still fails for
            ' it, so empty input gets two messages.
            If currentBuildNo <> "" Then
                'Trebuie sa fie in forma C<numar nat>
                If UCase(currentBuildNo.Chars(0)) <> "C" Then
                    txtBuildNo.BackColor = Color.Pink
                    MsgBox("Formatul numarului constructiei este incorect." & vbCrLf & "Completati numarul constructiei (ex: C1, C2 etc).", _
                           MsgBoxStyle.Critical)
                    blnInputIncorect = False
                End If

                'Trebuie sa nu fie C0
                If currentBuildNo = "C0" Or currentBuildNo = "c0" Then
                    txtBuildNo.BackColor = Color.Pink
                    MsgBox("Formatul numarului constructiei este incorect." & vbCrLf & "Completati numarul constructiei (ex: C1, C2 etc), trebuie sa fie diferit de C0/c0.", _
                           MsgBoxStyle.Critical)
                    blnInputIncorect = False
                End If

            End If

            'Value **has** to be a natural integer (1, 2, 3 ...)
            If Not IsNumeric(Replace(UCase(currentBuildNo), "C", "")) OrElse _
                (CInt(Replace(UCase(currentBuildNo), "C", "")) < 1) OrElse _
                ((CDbl(Replace(UCase(currentBuildNo), "C", "")) - CInt(Replace(UCase(currentBuildNo), "C", "")) <> 0)) _
                Then
                ' Reached when the text with every C removed is not numeric, is below 1, or has a
                ' fractional part; OrElse means CInt runs only on numeric text. Example: C3 gives
                ' 3 and passes; C2.5 gives CDbl 2.5 minus CInt 2, which is 0.5, so it fails; C0
                ' gives 0 and fails.
                txtBuildNo.BackColor = Color.Pink
                MsgBox("Formatul numarului constructiei este incorect." & vbCrLf & "Completati numarul constructiei (ex: C1, C2 etc).", _
                       MsgBoxStyle.Critical)
                blnInputIncorect = False
            End If

            Dim myrows() As DataRow
            ' Loads every building on the current land so the number can be checked for uniqueness
            ' within that parcel.
            myrows = modMain._cgfile.Building.Select("LANDID=" & frmMain.currentlandid)
            Dim i As Int32

            For i = 0 To myrows.Length - 1
                ' in myrows(i) exista valoarea constructiei cu id-ul cerut
                Dim O As CGXML.BuildingRow
                O = DirectCast(myrows(i), CGXML.BuildingRow)
                ' The BUILDINGID test skips the row being edited, so re-saving C2 on its own row
                ' passes, while C2 on a different row with BUILDNO 2 is a duplicate; Exit For
                ' reports only the first clash.
                If (IsNumeric(Replace(UCase(currentBuildNo), "C", "")) _
                        AndAlso (O.BUILDNO = CDbl(Replace(UCase(currentBuildNo), "C", "")))) _
                        And (O.BUILDINGID <> currentBuilding.BUILDINGID) Then
                    txtBuildNo.BackColor = Color.Pink
                    MsgBox("Numarul constructiei exista in lista curenta de constructii." & vbCrLf & "Completati numarul constructiei (ex: C1, C2 etc).", _
                           MsgBoxStyle.Critical)
                    blnInputIncorect = False
                    Exit For
                End If
            Next i

            ' Reset here because the IU check further down only ever sets pink, never back.
            txtIUNo.BackColor = SystemColors.Window

            ' Group separators are turned into the decimal separator before the test; with a comma
            ' for grouping and a dot for decimals, 12,5 becomes 12.5, so a typed comma reads as a
            ' decimal point.
            If Not IsNumeric(Replace(txtMeasuredArea.Text, _
                                     System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                     System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) Then
                txtMeasuredArea.BackColor = Color.Pink
                MsgBox("Suprafata masurata nu este o valoare numerica.", MsgBoxStyle.Critical)
                blnInputIncorect = False
            ElseIf (txtMeasuredArea.Text = 0) Then
                txtMeasuredArea.BackColor = Color.Pink
                MsgBox("Suprafata masurata nu trebuie sa aiba valoarea 0.", _
                       MsgBoxStyle.Critical)
                blnInputIncorect = False
            Else
                txtMeasuredArea.BackColor = SystemColors.Window
            End If
            ' Total area is optional, so empty text passes and is later stored as null.
            If Not IsNumeric(Replace(txtTotalArea.Text, _
                                     System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                     System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) _
                                     And (txtTotalArea.Text <> "") Then
                txtTotalArea.BackColor = Color.Pink
                MsgBox("Suprafata totala nu este o valoare numerica.", _
                       MsgBoxStyle.Critical)
                blnInputIncorect = False
            Else
                txtTotalArea.BackColor = SystemColors.Window
            End If

            ' Only non-empty totals are compared with the measured area. CDbl
            ' throws on text that failed the checks above; the Catch then returns False.
            If Trim(txtTotalArea.Text).Length > 0 Then
                ' Example: a total of 80 with a measured area of 100 is rejected; a total equal to
                ' the measured area is accepted.
                If (CDbl(Replace(txtTotalArea.Text, _
                                 System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                 System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) < _
                    CDbl(Replace(txtMeasuredArea.Text, _
                                 System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                 System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))) Then
                    txtTotalArea.BackColor = Color.Pink
                    MsgBox("Suprafata desfasurata introdusa este mai mica decat cea masurata la sol", MsgBoxStyle.Critical)
                    blnInputIncorect = False
                Else
                    txtTotalArea.BackColor = Color.White
                End If
            End If

            ' Destination is mandatory; Load clears the selection, so a new building starts in the
            ' failing state.
            If (cmbDestCode.SelectedItem Is Nothing) Then
                cmbDestCode.BackColor = Color.Pink
                MsgBox("Nu ati selectat grupa destinatiei constructiei.", MsgBoxStyle.Critical)
                blnInputIncorect = False
            Else
                cmbDestCode.BackColor = SystemColors.Window
            End If

            ' Levels and IU are optional here; a decimal such as 2.5 passes IsNumeric and is later
            ' rounded by CInt, to 2 in this case.
            If (Not IsNumeric(txtLevelsNo.Text)) And (txtLevelsNo.Text <> "") Then
                txtLevelsNo.BackColor = Color.Pink
                MsgBox("Numarul nivelelor constructiei nu este o valoare numerica.", MsgBoxStyle.Critical)
                blnInputIncorect = False
            Else
                txtLevelsNo.BackColor = SystemColors.Window
            End If

            If (Not IsNumeric(txtIUNo.Text)) And (txtIUNo.Text <> "") Then
                txtIUNo.BackColor = Color.Pink
                MsgBox("Numarul unitatilor individuale ale constructiei nu este o valoare numerica.", MsgBoxStyle.Critical)
                blnInputIncorect = False
            End If

            ' Notes are mandatory, but unlike the other checks this one does not tint the control.
            If Trim(txtNotes.Text) = "" Then
                MsgBox("Nu ati introdus mentiuni/detalii privind constructia.", MsgBoxStyle.Critical)
                blnInputIncorect = False
            End If

            ' Nothing has been written to currentBuilding yet, so a rejected save leaves the row
            ' as it was.
            If Not blnInputIncorect Then
                SaveBuilding = False
                Exit Function
            End If

            ' txtSupActe and txtTaxValue are not checked above; non-numeric text in them makes
            ' CDbl throw, and the Catch makes the save fail.
            With currentBuilding

                .TOPONO = Trim(txtTopoNo.Text)

                .LANDID = frmMain.currentlandid
                ' Example: c7 is uppercased to C7, the C is removed, and BUILDNO becomes 7.
                .BUILDNO = CInt(Replace(UCase(txtBuildNo.Text), "C", ""))  'eliminam C-ul
                ' Example: land CADGENNO 1234 and building number 7 give 1234-C7.
                .CADGENNO = _
                    modMain._cgfile.Land.FindByLANDID(.LANDID).CADGENNO.ToString _
                        & "-C" & Replace(UCase(txtBuildNo.Text), "C", "")


                ' Checked converts to True and Unchecked to False; Indeterminate is nonzero and
                ' would also give True.
                .ISLEGAL = CBool(chkAreActe.CheckState)   'False=Fara acte; True=Are acte

                .MEASUREDAREA = CDbl(Replace(Trim(txtMeasuredArea.Text), _
                                             System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                             System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                'daca este "" (empty) atunci set la "nul"
                If txtSupActe.Text <> "" Then
                    .LEGALAREA = CDbl(Replace(txtSupActe.Text, _
                                              System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                              System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                Else
                    .SetLEGALAREANull()
                End If


                If txtTotalArea.Text <> "" Then
                    .TOTALAREA = CDbl(Replace(Trim(txtTotalArea.Text), _
                                              System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                              System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                Else
                    .SetTOTALAREANull()
                End If

                ' SelectedValue is a DICTIONARYITEMCODE because Load sets it as the ValueMember.
                .BUILDINGDESTINATION = cmbDestCode.SelectedValue

                'daca este "" (empty) atunci set la "nul"
                If txtLevelsNo.Text <> "" Then
                    .LEVELSNO = CInt(txtLevelsNo.Text)
                Else
                    .SetLEVELSNONull()
                End If

                'daca este "" (empty) atunci set la "nul"
                If Trim(txtIUNo.Text) <> "" Then
                    .IUNO = CInt(Trim(txtIUNo.Text))
                Else
                    .SetIUNONull()
                End If

                'daca este "" (empty) atunci set la "nul"
                If txtTaxValue.Text <> "" Then
                    ' Rounded to two decimals, so 1234.567 is stored as 1234.57.
                    .TAXVALUE = Math.Round(CDbl(Replace(txtTaxValue.Text, _
                                                        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, _
                                                        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)), 2)
                Else
                    .SetTAXVALUENull()
                End If

                ' With no address chosen, any ADDRESSID already on the row is left untouched.
                If intAdresaCladire <> 0 Then
                    .ADDRESSID = intAdresaCladire
                End If

                .NOTES = Trim(txtNotes.Text)

            End With

            ' Reached only when validation and every write succeeded.
            SaveBuilding = True

        Catch except As Exception
            ' Err is filled from the caught exception, so its description is the message and its
            ' number appears as the caption.
            MsgBox(Err.Description, vbCritical, Err.Number)
            Err.Clear()
        End Try

    End Function

    ''' <summary>
    ''' Copies each non-null field of currentBuilding into its control; null fields leave the
    ''' controls at their design-time values. E2IDENTIFIER, PAPERCADNO and PAPERLBNO are shown here
    ''' but never written back by SaveBuilding.
    ''' </summary>
    Private Sub PopulateControls()

        Try

            With currentBuilding
                ' Setting this text fires txtBuildNo_TextChanged, which overwrites txtCadgenNo;
                ' the stored CADGENNO set further down replaces that preview, so the saved value
                ' wins.
                txtBuildNo.Text = "C" & .BUILDNO
                If Not .IsTOPONONull Then txtTopoNo.Text = .TOPONO

                ' The checkbox is only ever unchecked here, so for legal buildings its state comes
                ' from the design-time default.
                If Not .ISLEGAL Then
                    chkAreActe.CheckState = CheckState.Unchecked
                End If
                If Not .IsMEASUREDAREANull Then
                    txtMeasuredArea.Text = .MEASUREDAREA.ToString
                End If
                If Not .IsLEGALAREANull Then
                    txtSupActe.Text = .LEGALAREA
                End If
                If Not .IsTOTALAREANull Then
                    txtTotalArea.Text = .TOTALAREA.ToString
                End If
                If Not .IsBUILDINGDESTINATIONNull Then
                    cmbDestCode.SelectedValue = .BUILDINGDESTINATION
                End If
                If Not .IsLEVELSNONull Then
                    txtLevelsNo.Text = .LEVELSNO.ToString
                End If
                If Not .IsIUNONull Then
                    txtIUNo.Text = .IUNO.ToString
                End If
                If Not .IsTAXVALUENull Then
                    txtTaxValue.Text = .TAXVALUE.ToString
                End If
                If Not .IsNOTESNull Then
                    txtNotes.Text = .NOTES.ToString
                End If

                If Not .IsE2IDENTIFIERNull Then
                    txtE2IDENTIFIER.Text = .E2IDENTIFIER.ToString
                End If

                If Not .IsPAPERCADNONull Then
                    txtPAPERCADNO.Text = .PAPERCADNO.ToString
                End If

                If Not .IsPAPERLBNONull Then
                    txtPAPERLBNO.Text = .PAPERLBNO.ToString
                End If

                If Not .IsCADGENNONull Then
                    txtCadgenNo.Text = .CADGENNO.ToString
                Else
                    ' Fallback using the same land number plus building text format as
                    ' TextChanged, e.g. 1234-C7.
                    txtCadgenNo.Text = modMain._cgfile.Land.FindByLANDID(frmMain.currentlandid).CADGENNO _
                        & "-" & txtBuildNo.Text
                End If

            End With


        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Number)
            Err.Clear()
        End Try

    End Sub

    Private Sub frmCladire_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    ''' <summary>
    ''' Binds the destination dropdown, then prepares either a new building or the existing one and
    ''' its address.
    ''' </summary>
    Private Sub frmCladire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set combobox properties
        Dim dt As DataTable = modMain._nomenclator.Tables("Dictionary").Copy()
        ' The table is copied first, so the extra column, filter and sort do not change the shared
        ' nomenclator table.
        dt.DefaultView.RowFilter = "DICTIONARYCODE= 'BUILDDEST'"
        Dim dc As New DataColumn
        With dc
            .DataType = System.Type.GetType("System.String")
            .ColumnName = "Display"
            ' Computed column shown in the list as the item code, a dash and the item name.
            .Expression = "DICTIONARYITEMCODE + ' - ' + DICTIONARYITEMNAME"
        End With
        dt.Columns.Add(dc)
        cmbDestCode.ValueMember = "DICTIONARYITEMCODE"
        cmbDestCode.DisplayMember = "Display"
        dt.DefaultView.Sort = dc.ColumnName
        ' Binding a DataTable goes through its DefaultView, so the BUILDDEST filter and the sort
        ' set above apply to the list.
        cmbDestCode.DataSource = dt
        ' Clears the automatic first-item selection so the user must pick a destination
        ' explicitly.
        cmbDestCode.SelectedIndex = -1

        If currentBuilding Is Nothing Then

            ' Creates a detached row with the table's column defaults; this form never adds it to
            ' the Building table.
            currentBuilding = _cgfile.Building.NewBuildingRow()

            'Check if the land has an already defined address
            'If an address is already defined => use this address' information as default
            If Not IsDBNull(modMain._cgfile.Land.Select("LANDID=" & frmMain.currentlandid)(0).Item("ADDRESSID")) Then
                ' Gives the building its own copy of the land's address instead of sharing the
                ' land's row.
                Dim myrow As DataRow
                myrow = modMain._cgfile.Address.NewAddressRow

                intAdresaCladire = CType(myrow.Item("ADDRESSID"), Integer)
                myrow.ItemArray = modMain._cgfile.Address.Select("ADDRESSID=" _
                                                & modMain._cgfile.Land.Select("LANDID=" & _
                                                                               frmMain.currentlandid)(0).Item("ADDRESSID"))(0).ItemArray
                myrow.Item("ADDRESSID") = intAdresaCladire
                'adaugam adresa noua
                modMain._cgfile.Address.AddAddressRow(CType(myrow, CGXML.AddressRow))

                ' Links the new building to the copied address; the save writes the same id again
                ' from intAdresaCladire.
                currentBuilding.ADDRESSID = intAdresaCladire
                txtAddress.Text = frmMain.ShowAddress(CType(modMain._cgfile.Address.Select("ADDRESSID=" & intAdresaCladire)(0), CGXML.AddressRow))
            End If
        Else
            ' Existing building: fill the controls, then show its address and remember its id.
            PopulateControls()
            Try
                If Not currentBuilding.IsADDRESSIDNull Then
                    txtAddress.Text = _
                        frmMain.ShowAddress(DirectCast(modMain._cgfile.Address.Select("ADDRESSID=" & currentBuilding.ADDRESSID)(0), CGXML.AddressRow))
                End If

                If Not currentBuilding.IsADDRESSIDNull Then
                    intAdresaCladire = currentBuilding.ADDRESSID
                End If
            Catch s As Exception
                ' A null-field access on the typed row raises StrongTypingException, which resets
                ' the id to 0; any other exception is swallowed and leaves the id unchanged.
                If TypeOf (s) Is  _
                        System.Data.StrongTypingException Then
                    intAdresaCladire = 0
                End If
                Err.Clear()
            End Try

        End If

    End Sub

    Private Sub cmdBuildAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuildAddress.Click
        Dim frmAdresa As New frmAdresa()
        Dim frmAdresaParent As New frmConstructie
        cmdBuildAddress.Parent.Text = frmAdresaParent.Name


        ' With an existing address, the dialog edits that row in place, so nothing is added to the
        ' Address table.
        If intAdresaCladire <> 0 Then
            'Adresa exista deja
            frmAdresa._currentaddress = DirectCast(modMain._cgfile.Address.Select("ADDRESSID=" & intAdresaCladire)(0), CGXML.AddressRow)

            frmAdresa.ShowDialog(Me)

            If frmAdresa.DialogResult() = DialogResult.OK Then
                'Nu facem .Address.AddAddressRow(frmAdresa._currentaddress) pentru ca addressul exista deja
                txtAddress.Text = frmMain.ShowAddress(frmAdresa._currentaddress)
            End If
        Else
            'Adresa nu exista
            frmAdresa._currentaddress = Nothing

            ' With no address yet, the dialog's _currentaddress is added to the Address table on
            ' OK, and its id is kept for the next save.
            frmAdresa.ShowDialog(Me)
            If frmAdresa.DialogResult() = DialogResult.OK Then
                'adaugam adresa
                modMain._cgfile.Address.AddAddressRow(frmAdresa._currentaddress)
                intAdresaCladire = frmAdresa._currentaddress.ADDRESSID 'addressid pentru cladire
                txtAddress.Text = frmMain.ShowAddress(frmAdresa._currentaddress)
            End If
        End If

        ' Forms shown with ShowDialog are not disposed when closed, so it is done here.
        frmAdresa.Dispose()
    End Sub

    ''' <summary>
    ''' A failed save keeps the dialog open so the user can correct the input.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        If Not SaveBuilding() Then Exit Sub

        ' Signals success to the caller, which then reads the filled currentBuilding.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Like the other Validating handlers, this one only marks the field and never sets e.Cancel,
    ''' so focus can leave it; SaveBuilding is the real gate. Empty text is flagged here even though
    ''' SaveBuilding accepts an empty IU count.
    ''' </summary>
    Private Sub txtIUNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtIUNo.Validating
        If Not IsNumeric(txtIUNo.Text) Then
            errProvider.SetError(txtIUNo, "Nu este o valoare numerica.")
            txtIUNo.BackColor = Color.Pink
        Else
            errProvider.SetError(txtIUNo, "")
            txtIUNo.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' Empty text is flagged here although SaveBuilding accepts an empty level count.
    ''' </summary>
    Private Sub txtLevelsNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLevelsNo.Validating
        If Not IsNumeric(txtLevelsNo.Text) Then
            errProvider.SetError(txtLevelsNo, "Nu este o valoare numerica.")
            txtLevelsNo.BackColor = Color.Pink
        Else
            errProvider.SetError(txtLevelsNo, "")
            txtLevelsNo.BackColor = SystemColors.Window
        End If

    End Sub

    ''' <summary>
    ''' Tests the raw text, without the separator replacement that SaveBuilding applies.
    ''' </summary>
    Private Sub txtMeasuredArea_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMeasuredArea.Validating
        If Not IsNumeric(txtMeasuredArea.Text) Then
            errProvider.SetError(txtMeasuredArea, "Nu este o valoare numerica.")
            txtMeasuredArea.BackColor = Color.Pink
        Else
            errProvider.SetError(txtMeasuredArea, "")
            txtMeasuredArea.BackColor = SystemColors.Window
        End If
    End Sub


    ''' <summary>
    ''' SaveBuilding does not repeat this alphanumeric test; it only requires the notes to be
    ''' non-empty.
    ''' </summary>
    Private Sub txtNotes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNotes.Validating
        If Not frmSalvare.IsAlphaNum(txtNotes.Text) Then
            errProvider.SetError(txtNotes, "Nu este o valoare alfanumerica.")
            txtNotes.BackColor = Color.Pink
        Else
            errProvider.SetError(txtNotes, "")
            txtNotes.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' Optional field, so empty text clears the error.
    ''' </summary>
    Private Sub txtSupActe_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupActe.Validating
        If (txtSupActe.Text <> "") AndAlso (Not IsNumeric(txtSupActe.Text)) Then
            errProvider.SetError(txtSupActe, "Nu este o valoare numerica.")
            txtSupActe.BackColor = Color.Pink
        Else
            errProvider.SetError(txtSupActe, "")
            txtSupActe.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' Optional; the same empty-or-alphanumeric rule is used for the two paper number fields below.
    ''' </summary>
    Private Sub txtTopoNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTopoNo.Validating
        If (txtTopoNo.Text <> "") AndAlso (Not frmSalvare.IsAlphaNum(txtTopoNo.Text)) Then
            errProvider.SetError(txtTopoNo, "Nu este o valoare alfanumerica.")
            txtTopoNo.BackColor = Color.Pink
        Else
            errProvider.SetError(txtTopoNo, "")
            txtTopoNo.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtTotalArea_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTotalArea.Validating
        If (txtTotalArea.Text <> "") AndAlso (Not IsNumeric(txtTotalArea.Text)) Then
            errProvider.SetError(txtTotalArea, "Nu este o valoare numerica.")
            txtTotalArea.BackColor = Color.Pink
        Else
            errProvider.SetError(txtTotalArea, "")
            txtTotalArea.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtPAPERCADNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAPERCADNO.Validating
        If (txtPAPERCADNO.Text <> "") AndAlso (Not frmSalvare.IsAlphaNum(txtPAPERCADNO.Text)) Then
            errProvider.SetError(txtPAPERCADNO, "Nu este o valoare alfanumerica.")
            txtPAPERCADNO.BackColor = Color.Pink
        Else
            errProvider.SetError(txtPAPERCADNO, "")
            txtPAPERCADNO.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub txtPAPERLBNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAPERLBNO.Validating
        If (txtPAPERLBNO.Text <> "") AndAlso (Not frmSalvare.IsAlphaNum(txtPAPERLBNO.Text)) Then
            errProvider.SetError(txtPAPERLBNO, "Nu este o valoare alfanumerica.")
            txtPAPERLBNO.BackColor = Color.Pink
        Else
            errProvider.SetError(txtPAPERLBNO, "")
            txtPAPERLBNO.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' Empty is allowed; numeric values must be above 0, so 0 or -5 is flagged. SaveBuilding does
    ''' not repeat the positivity test.
    ''' </summary>
    Private Sub txtTaxValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTaxValue.Validating
        If (txtTaxValue.Text <> "") AndAlso (Not IsNumeric(txtTaxValue.Text)) Then
            errProvider.SetError(txtTaxValue, "Nu este o valoare numerica.")
            txtTaxValue.BackColor = Color.Pink
        ElseIf IsNumeric(txtTaxValue.Text) AndAlso (CDbl(txtTaxValue.Text) <= 0) Then
            errProvider.SetError(txtTaxValue, "Valoarea de impozitare trebuie sa fie mai mare ca 0.")
            txtTaxValue.BackColor = Color.Pink
        Else
            errProvider.SetError(txtTaxValue, "")
            txtTaxValue.BackColor = SystemColors.Window
        End If
    End Sub

    ''' <summary>
    ''' Live preview on every keystroke: land 1234 and text C7 show 1234-C7. The text is used as
    ''' typed, so c7 shows 1234-c7, while SaveBuilding stores an uppercase C.
    ''' </summary>
    Private Sub txtBuildNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuildNo.TextChanged
        txtCadgenNo.Text = modMain._cgfile.Land.FindByLANDID(frmMain.currentlandid).CADGENNO _
        & "-" & txtBuildNo.Text
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    End Sub
End Class
