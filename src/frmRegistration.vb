''' <summary>
''' Edits one land-book registration row: the caller may pass an existing row in currentRegistration
''' or leave it Nothing for a new one. Load fills the combos and the property list from the shared
''' _nomenclator and _cgfile data, and then, when editing, fills the controls from the row. Handlers
''' on the registration type, book part and right type enable fields and bold the labels of required
''' ones. Person and deed dialogs write their rows into _cgfile at once, while SaveRegistration
''' validates everything, writes the row and syncs its property links. Cancel removes the persons
''' and deed of a registration that was never saved.
''' </summary>
Public Class frmRegistration
    ''' <summary>
    ''' Set by the caller before the form loads to edit an existing row; left Nothing, Load creates
    ''' a detached new row that only a successful SaveRegistration adds to the Registration table.
    ''' Every handler and the save read and write this one row.
    ''' </summary>
    Public currentRegistration As CGXML.RegistrationRow
    Private isedit As Boolean = False
    ''' <summary>
    ''' -1 means no deed is linked yet. PopulateDeed and the deed dialog set it, SaveRegistration
    ''' refuses to save while it is -1, and cmdCancel uses it to find the deed to remove.
    ''' </summary>
    Private currentdeedid As Integer = -1

    ''' <summary>
    ''' Ctrl+F11 edits the selected person, F11 alone adds a person and F10 opens the deed dialog.
    ''' The Ctrl test must come first, because a Ctrl+F11 press also has KeyCode F11 and would
    ''' otherwise fall into the add branch.
    ''' </summary>
    Private Sub frmRegistration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control And e.KeyCode = Keys.F11 Then
            Me.btEditPerson_Click(Me, New EventArgs)
        ElseIf e.KeyCode = Keys.F11 Then
            Me.btAddPerson_Click(Me, New EventArgs)
        ElseIf e.KeyCode = Keys.F10 Then
            Me.btnEditDeed_Click(Me, New EventArgs)
        End If
    End Sub

    Private Sub frmRegistration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Renunta decides itself whether the dialog closes. With a DialogResult of its own, which
        ' Mono also gives the form's CancelButton, the dialog would close before its question is
        ' answered.
        Me.cmdCancel.DialogResult = Windows.Forms.DialogResult.None
        ' The combos and the property list are filled before PopulateControls runs, because it
        ' checks list items and sets SelectedValue on the combos, which only works once they hold
        ' their bound rows.
        Me.PopulateNomenclator()

        If Me.currentRegistration Is Nothing Then
            ' The new row stays detached; cmdCancel later tells an unsaved registration apart by
            ' FindByREGISTRATIONID returning Nothing for it.
            Me.currentRegistration = CType(_cgfile.Registration.NewRow, CGXML.RegistrationRow)
        Else
            ' Editing: the controls are loaded from the passed row, in the order PopulateControls
            ' explains.
            Me.PopulateControls()
            isedit = True
        End If
    End Sub

    Private Sub PopulateNomenclator()
        'Populare REGISTRATIONTYPE
        Dim tmp As DataTable = _nomenclator.Tables("Dictionary").Copy
        ' Each combo gets its own copy of the Dictionary table, because a DefaultView belongs to
        ' its table; filtering one shared table would leave every combo showing the rows of the
        ' last filter set.
        tmp.DefaultView.RowFilter = "DICTIONARYCODE='REGISTRATIONTYPE'"
        Me.cmbREGISTRATIONTYPE.ValueMember = "DICTIONARYITEMCODE"
        Me.cmbREGISTRATIONTYPE.DisplayMember = "DICTIONARYITEMNAME"
        Me.cmbREGISTRATIONTYPE.DataSource = tmp
        ' Binding a data source selects its first row; -1 leaves the combo empty so nothing counts
        ' as chosen until the user or PopulateControls picks a value. The same reset follows each
        ' binding below.
        Me.cmbREGISTRATIONTYPE.SelectedIndex = -1

        'Populare moneda
        tmp = _nomenclator.Tables("Dictionary").Copy
        tmp.DefaultView.RowFilter = "DICTIONARYCODE='CURRENCY'"
        Me.cmbCURRENCYTYPE.ValueMember = "DICTIONARYITEMCODE"
        Me.cmbCURRENCYTYPE.DisplayMember = "DICTIONARYITEMNAME"
        Me.cmbCURRENCYTYPE.DataSource = tmp
        Me.cmbCURRENCYTYPE.SelectedIndex = -1

        'Populare tip quota
        tmp = _nomenclator.Tables("Dictionary").Copy
        ' Only the FRACTION_QUOTA item passes this filter, so the quota type list holds at most
        ' that one entry.
        tmp.DefaultView.RowFilter = "DICTIONARYCODE='QUOTA_TYPE' AND DICTIONARYITEMCODE='FRACTION_QUOTA'"
        Me.cmbQUOTATYPE.ValueMember = "DICTIONARYITEMCODE"
        Me.cmbQUOTATYPE.DisplayMember = "DICTIONARYITEMNAME"
        Me.cmbQUOTATYPE.DataSource = tmp
        Me.cmbQUOTATYPE.SelectedIndex = -1

        'Populare mod dobandire(titlul)
        tmp = _nomenclator.Tables("Dictionary").Copy
        tmp.DefaultView.RowFilter = "DICTIONARYCODE='TITLETYPE'"
        Me.cmbTITLE.ValueMember = "DICTIONARYITEMCODE"
        Me.cmbTITLE.DisplayMember = "DICTIONARYITEMNAME"
        Me.cmbTITLE.DataSource = tmp
        Me.cmbTITLE.SelectedIndex = -1


        'Populare imobile eligibile la inscriere
        Me.lstImm.Items.Clear()

        Dim itm As ListViewItem
        Dim currentLand As CGXML.LandRow
        ' Builds a flat list in tree order: each land, then its buildings, then each building's
        ' units, marked by leading dashes. Column 2 holds the kind tag LAND, BUILDING or IU and
        ' column 3 the id as text; PopulateControls and SaveRegistration find items only through
        ' these two columns. Example: a land with CADGENNO 120 and measured area 500 shows as
        ' "teren CADGENNO=120; SM:500".
        For Each currentLand In _cgfile.Land
            itm = New ListViewItem
            itm.Text = "teren CADGENNO=" & currentLand.CADGENNO & "; SM:" & currentLand.MEASUREDAREA
            itm.SubItems.Add("Teren")
            itm.SubItems.Add("LAND")
            itm.SubItems.Add(currentLand.LANDID)
            Me.lstImm.Items.Add(itm)

            Dim currentBuilding As CGXML.BuildingRow
            ' The filter joins the numeric id into the expression, so LANDID 7 gives LANDID=7 and
            ' selects only that land's buildings.
            Dim buildings As DataRow() = _cgfile.Building.Select("LANDID=" & currentLand.LANDID)
            For Each r As DataRow In buildings
                currentBuilding = CType(r, CGXML.BuildingRow)
                Dim itm2 As New ListViewItem
                itm2.Text = "-C" & currentBuilding.BUILDNO & "; SM:" & currentBuilding.MEASUREDAREA
                itm2.SubItems.Add("Constructie")
                itm2.SubItems.Add("BUILDING")
                itm2.SubItems.Add(currentBuilding.BUILDINGID)
                Me.lstImm.Items.Add(itm2)

                Dim currentIU As CGXML.IURow
                Dim childius As DataRow() = _cgfile.IU.Select("BUILDINGID=" & currentBuilding.BUILDINGID)
                For Each iu As DataRow In childius
                    currentIU = CType(iu, CGXML.IURow)
                    Dim itm3 As New ListViewItem
                    ' A unit with IDENTIFIER 3 in building number 1 and a total area of 60 reads
                    ' "--C1-U3; SU:60", placed right under its building's line.
                    itm3.Text = "--C" & currentBuilding.BUILDNO & "-U" & currentIU.IDENTIFIER & "; SU:" & currentIU.TOTALAREA
                    itm3.SubItems.Add("Unitate individuala")
                    itm3.SubItems.Add("IU")
                    itm3.SubItems.Add(currentIU.IUID)
                    Me.lstImm.Items.Add(itm3)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Does nothing when DEEDID names no row in the Deed table, leaving currentdeedid and both text
    ''' boxes as they were.
    ''' </summary>
    Private Sub PopulateDeed()
        If _cgfile.Deed.FindByDEEDID(Me.currentRegistration.DEEDID) IsNot Nothing Then
            currentdeedid = Me.currentRegistration.DEEDID
            Dim deed As CGXML.DeedRow = _cgfile.Deed.FindByDEEDID(Me.currentRegistration.DEEDID)
            ' Shows the deed number, then a slash and the date as day.month.year when the deed has
            ' a date; without a date only the number is shown.
            Me.txtDEEDDETAILS.Text = deed.DEEDNUMBER
            If Not deed.IsDEEDDATENull Then
                With txtDEEDDETAILS
                    .Text = .Text & "/" & deed.DEEDDATE.ToString("dd.MM.yyyy")
                End With
            End If

            ' The type name comes from the Dictionary row whose code is DOCT and whose item code
            ' equals the deed type; with no match the type box keeps its earlier text.
            If _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='DOCT' AND DICTIONARYITEMCODE='" & deed.DEEDTYPE.ToString & "'").Length > 0 Then
                Me.txtDEEDTYPE.Text = _nomenclator.Tables("DICTIONARY").Select("DICTIONARYCODE='DOCT' AND DICTIONARYITEMCODE='" & deed.DEEDTYPE.ToString & "'")(0).Item("DICTIONARYITEMNAME").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the controls from currentRegistration when editing. Order matters: the part radio
    ''' binds the right types, the registration type then resets the dependent fields, and only
    ''' after that are the right, title, quota, value and notes fields filled.
    ''' </summary>
    Private Sub PopulateControls()
        If Not Me.currentRegistration.IsAPPNONull Then
            Me.txtAPPNO.Text = Me.currentRegistration.APPNO
        End If
        If Not Me.currentRegistration.IsAPPDATENull Then
            Me.txtAPPDATE.Text = Me.currentRegistration.APPDATE.ToString("dd.MM.yyyy")
        End If
        ' Also sets currentdeedid, so an edited registration whose deed exists passes the deed
        ' check in SaveRegistration without reopening the deed dialog.
        PopulateDeed()
        Dim currentAssoc As CGXML.RegistrationXEntityRow
        ' Each link row marks one land, building or unit of this registration; the matching list
        ' item is checked, and SaveRegistration later compares the check marks with these link
        ' rows to add or remove links.
        For Each currentAssocRow As DataRow In _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID)
            currentAssoc = CType(currentAssocRow, CGXML.RegistrationXEntityRow)
            If Not currentAssoc.IsLANDIDNull Then
                For Each i As ListViewItem In Me.lstImm.Items
                    If i.SubItems(2).Text = "LAND" AndAlso i.SubItems(3).Text = currentAssoc.LANDID Then
                        i.Checked = True
                    End If
                Next
            End If
            If Not currentAssoc.IsBUILDINGIDNull Then
                For Each i As ListViewItem In Me.lstImm.Items
                    If i.SubItems(2).Text = "BUILDING" AndAlso i.SubItems(3).Text = currentAssoc.BUILDINGID Then
                        i.Checked = True
                    End If
                Next
            End If
            If Not currentAssoc.IsIUIDNull Then
                For Each i As ListViewItem In Me.lstImm.Items
                    If i.SubItems(2).Text = "IU" AndAlso i.SubItems(3).Text = currentAssoc.IUID Then
                        i.Checked = True
                    End If
                Next
            End If
        Next

        ' Checking a part radio raises its CheckedChanged handler, which binds that part's right
        ' types; this must happen before RIGHTTYPE is selected below. LBPARTNO 2 picks part 2, and
        ' any other value picks part 3.
        If Me.currentRegistration.LBPARTNO = 2 Then
            rbLBPART2.Checked = True
            cmbREGISTRATIONTYPE.Enabled = True
        Else
            rbLBPART3.Checked = True
            cmbREGISTRATIONTYPE.Enabled = True
        End If
        ' Setting the type raises its SelectedValueChanged handler, which clears and enables or
        ' locks the right, title, quota and value fields, so those fields are filled only after
        ' this line; filled earlier, they would be wiped.
        cmbREGISTRATIONTYPE.SelectedValue = currentRegistration.REGISTRATIONTYPE

        If Not currentRegistration.IsPOSITIONNull Then
            Me.txtPosition.Text = Me.currentRegistration.POSITION
        End If

        If Not currentRegistration.IsRIGHTTYPENull Then
            Me.cmbRIGHTTYPE.SelectedValue = currentRegistration.RIGHTTYPE
        End If

        If Not currentRegistration.IsRIGHTCOMMENTNull Then
            txtRIGHTCOMMENT.Text = currentRegistration.RIGHTCOMMENT.ToString
        End If

        If Not currentRegistration.IsTITLENull Then
            cmbTITLE.SelectedValue = currentRegistration.TITLE
        End If
        If Not currentRegistration.IsQUOTATYPENull Then
            cmbQUOTATYPE.SelectedValue = currentRegistration.QUOTATYPE
        End If
        If Not currentRegistration.IsACTUALQUOTANull Then
            Me.txtACTUALQUOTA.Text = currentRegistration.ACTUALQUOTA
        End If

        If Not currentRegistration.IsCOMMENTSNull Then
            Me.txtCOMMENTS.Text = currentRegistration.COMMENTS.ToString
        End If

        If Not currentRegistration.IsVALUECURRENCYNull Then
            cmbCURRENCYTYPE.SelectedValue = currentRegistration.VALUECURRENCY
        End If
        If Not currentRegistration.IsVALUEAMOUNTNull Then
            Me.txtCURRENCYVALUE.Text = currentRegistration.VALUEAMOUNT
        End If
        ' Notes are loaded only for a NOTATION, the one type whose notes box the type handler
        ' leaves enabled.
        If Me.cmbREGISTRATIONTYPE.SelectedIndex >= 0 AndAlso Me.cmbREGISTRATIONTYPE.SelectedValue = "NOTATION" Then
            If Not currentRegistration.IsNOTESNull Then
                txtNOTES.Text = currentRegistration.NOTES.ToString
            End If
        End If

        Me.PopulatePerson()

    End Sub

    ''' <summary>
    ''' Rebuilds the person list from every Person row carrying this REGISTRATIONID, so it reflects
    ''' the table after each add, edit or delete. Columns: last name, first name, IDCODE, physical
    ''' or legal person, notes, address text from frmMain.ShowAddress, and PERSONID.
    ''' </summary>
    Private Sub PopulatePerson()
        Me.lstPersons.Items.Clear()

        Dim itm As ListViewItem
        Dim currentRegPerson As CGXML.PersonRow
        Dim personlist As DataRow() = _cgfile.Person.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID)
        For Each r As DataRow In personlist
            currentRegPerson = CType(r, CGXML.PersonRow)
            itm = New ListViewItem
            itm.Text = currentRegPerson.LASTNAME.ToString
            itm.SubItems.Add(currentRegPerson.FIRSTNAME.ToString)
            itm.SubItems.Add(currentRegPerson.IDCODE.ToString)
            If currentRegPerson.ISPHYSICAL Then
                itm.SubItems.Add("Persoana fizica")
            Else
                itm.SubItems.Add("Persoana juridica")
            End If
            If currentRegPerson.IsNOTESNull Then
                itm.SubItems.Add("")
            Else
                itm.SubItems.Add(currentRegPerson.NOTES)
            End If
            If currentRegPerson.IsADDRESSIDNull Then
                itm.SubItems.Add("")
            Else
                itm.SubItems.Add(frmMain.ShowAddress(_cgfile.Address.FindByADDRESSID(currentRegPerson.ADDRESSID)))
            End If
            ' Column 6 holds PERSONID; the edit and delete handlers read it back with CInt to find
            ' the row, so this must stay the last column.
            itm.SubItems.Add(currentRegPerson.PERSONID)

            Me.lstPersons.Items.Add(itm)
        Next

        ' Selecting the first person lets edit, delete and Ctrl+F11 work without a click first; an
        ' empty list leaves nothing selected, which the edit and delete handlers report.
        If Me.lstPersons.Items.Count > 0 Then
            Me.lstPersons.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Binds the right types flagged PART2=1 to the right type combo; the part 3 handler below does
    ''' the same with PART3=1.
    ''' </summary>
    Private Sub rbLBPART2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLBPART2.CheckedChanged
        If rbLBPART2.Checked Then
            cmbREGISTRATIONTYPE.Enabled = True
            Dim tmp As DataTable = _nomenclator.Tables("RightType").Copy
            tmp.DefaultView.RowFilter = "PART2=1"
            cmbRIGHTTYPE.ValueMember = "RIGHTNAME"
            cmbRIGHTTYPE.DisplayMember = "RIGHTNAME"
            cmbRIGHTTYPE.DataSource = tmp
            ' Rebinding clears the right type, so switching parts drops any earlier choice, except
            ' the fixed right of a possession registration, which is selected again.
            Me.cmbRIGHTTYPE.SelectedIndex = -1
            If cmbREGISTRATIONTYPE.SelectedIndex >= 0 AndAlso cmbREGISTRATIONTYPE.SelectedValue = "POSESION_REGISTATION" Then
                Me.cmbRIGHTTYPE.SelectedValue = "PROPRIETATE"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the part 2 handler, with the right types flagged PART3=1.
    ''' </summary>
    Private Sub rbLBPART3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLBPART3.CheckedChanged
        If rbLBPART3.Checked Then
            cmbREGISTRATIONTYPE.Enabled = True
            Dim tmp As DataTable = _nomenclator.Tables("RightType").Copy
            tmp.DefaultView.RowFilter = "PART3=1"
            cmbRIGHTTYPE.ValueMember = "RIGHTNAME"
            cmbRIGHTTYPE.DisplayMember = "RIGHTNAME"
            cmbRIGHTTYPE.DataSource = tmp
            Me.cmbRIGHTTYPE.SelectedIndex = -1
            If cmbREGISTRATIONTYPE.SelectedIndex >= 0 AndAlso cmbREGISTRATIONTYPE.SelectedValue = "POSESION_REGISTATION" Then
                Me.cmbRIGHTTYPE.SelectedValue = "PROPRIETATE"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets which fields apply to the chosen registration type. The guard skips the work while the
    ''' combo is disabled or nothing is selected, such as right after the -1 set in
    ''' PopulateNomenclator, so those resets do not clear the other fields.
    ''' </summary>
    Private Sub cmbREGISTRATIONTYPE_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbREGISTRATIONTYPE.SelectedValueChanged
        If cmbREGISTRATIONTYPE.Enabled AndAlso Me.cmbREGISTRATIONTYPE.SelectedIndex >= 0 Then
            ' NOTATION: right, title, quota and value are cleared and locked, and notes are
            ' opened; the notes label turns bold while the right type label and the add-person
            ' button turn regular, matching SaveRegistration, which requires notes but no person
            ' for this type.
            If Me.cmbREGISTRATIONTYPE.SelectedValue = "NOTATION" Then
                Me.cmbRIGHTTYPE.SelectedIndex = -1
                Me.cmbRIGHTTYPE.Enabled = False
                Me.cmbTITLE.SelectedIndex = -1
                Me.cmbTITLE.Enabled = False
                Me.cmbQUOTATYPE.Enabled = False
                Me.cmbQUOTATYPE.SelectedIndex = -1
                Me.txtRIGHTCOMMENT.Text = ""
                Me.txtRIGHTCOMMENT.Enabled = False
                Me.txtACTUALQUOTA.Text = ""
                Me.txtACTUALQUOTA.Enabled = False
                Me.txtNOTES.Enabled = True
                Me.txtCOMMENTS.Enabled = True
                Me.cmbCURRENCYTYPE.SelectedIndex = -1
                Me.cmbCURRENCYTYPE.Enabled = False
                Me.txtCURRENCYVALUE.Text = ""
                Me.txtCURRENCYVALUE.Enabled = False

                ' Each new Font copies the label's current font and changes only its style.
                Dim fntex As New Font(Me.lblNotes.Font, FontStyle.Bold)
                Me.lblNotes.Font = fntex

                Dim fntex2 As New Font(Me.lblRightType.Font, FontStyle.Regular)
                Me.lblRightType.Font = fntex2

                Me.btAddPerson.Font = fntex2
            ElseIf Me.cmbREGISTRATIONTYPE.SelectedValue = "POSESION_REGISTATION" Then
                Me.cmbRIGHTTYPE.SelectedValue = "PROPRIETATE"
                Me.cmbTITLE.SelectedValue = "CONSTITUIRE"
                Me.cmbRIGHTTYPE.Enabled = False
                Me.cmbTITLE.Enabled = False
                Me.cmbQUOTATYPE.Enabled = True
                Me.cmbQUOTATYPE.SelectedIndex = -1
                Me.txtRIGHTCOMMENT.Text = ""
                Me.txtRIGHTCOMMENT.Enabled = True
                Me.txtACTUALQUOTA.Text = ""
                Me.txtACTUALQUOTA.Enabled = True
                Me.txtNOTES.Enabled = False
                Me.txtCOMMENTS.Enabled = True
                Me.cmbCURRENCYTYPE.SelectedIndex = -1
                Me.cmbCURRENCYTYPE.Enabled = False
                Me.txtCURRENCYVALUE.Text = ""
                Me.txtCURRENCYVALUE.Enabled = False

                Dim fntex As New Font(Me.lblNotes.Font, FontStyle.Regular)
                Me.lblNotes.Font = fntex

                Dim fntex2 As New Font(Me.lblRightType.Font, FontStyle.Bold)
                Me.lblRightType.Font = fntex2

                Me.btAddPerson.Font = fntex2
            Else
                ' Any other type: all right fields are cleared and open and notes are locked; the
                ' right type label and add-person button turn bold, since the save then requires a
                ' right type and at least one person.
                Me.cmbRIGHTTYPE.SelectedIndex = -1
                Me.cmbRIGHTTYPE.Enabled = True
                Me.cmbTITLE.SelectedIndex = -1
                Me.cmbTITLE.Enabled = True
                Me.cmbQUOTATYPE.Enabled = True
                Me.cmbQUOTATYPE.SelectedIndex = -1
                Me.txtRIGHTCOMMENT.Text = ""
                Me.txtRIGHTCOMMENT.Enabled = True
                Me.txtACTUALQUOTA.Text = ""
                Me.txtACTUALQUOTA.Enabled = True
                Me.txtNOTES.Enabled = False
                Me.txtCOMMENTS.Enabled = True
                Me.cmbCURRENCYTYPE.SelectedIndex = -1
                Me.cmbCURRENCYTYPE.Enabled = True
                Me.txtCURRENCYVALUE.Text = ""
                Me.txtCURRENCYVALUE.Enabled = True

                Dim fntex As New Font(Me.lblNotes.Font, FontStyle.Regular)
                Me.lblNotes.Font = fntex

                Dim fntex2 As New Font(Me.lblRightType.Font, FontStyle.Bold)
                Me.lblRightType.Font = fntex2

                Me.btAddPerson.Font = fntex2

            End If
        End If
    End Sub

    ''' <summary>
    ''' Bolds the labels of the fields the chosen right type needs, read from its REQUIRES_QUOTA,
    ''' REQUIRES_TITLE and REQUIRES_AMOUNT columns compared as the text "1"; SaveRegistration checks
    ''' the same three flags. Example: a right with REQUIRES_QUOTA 1 and the other two 0 bolds both
    ''' quota labels and leaves title and value regular.
    ''' </summary>
    Private Sub cmbRIGHTTYPE_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRIGHTTYPE.SelectedValueChanged
        If Me.cmbRIGHTTYPE.SelectedIndex >= 0 Then
            ' SelectedItem is a DataRowView because the combo is bound to a filtered copy of the
            ' RightType table.
            Dim drv As DataRowView = CType(cmbRIGHTTYPE.SelectedItem, DataRowView)

            If drv("REQUIRES_QUOTA").ToString = "1" Then
                Dim fntex As New Font(Me.lblQuotaType.Font, FontStyle.Bold)
                Me.lblQuotaType.Font = fntex
                Me.lblActualQuota.Font = fntex
            Else
                Dim fntex As New Font(Me.lblQuotaType.Font, FontStyle.Regular)
                Me.lblQuotaType.Font = fntex
                Me.lblActualQuota.Font = fntex
            End If
            If drv("REQUIRES_TITLE").ToString = "1" Then
                Dim fntex As New Font(Me.lblTitle.Font, FontStyle.Bold)
                Me.lblTitle.Font = fntex
            Else
                Dim fntex As New Font(Me.lblTitle.Font, FontStyle.Regular)
                Me.lblTitle.Font = fntex
            End If
            If drv("REQUIRES_AMOUNT").ToString = "1" Then
                Dim fntex As New Font(Me.lblValueCurrency.Font, FontStyle.Bold)
                Me.lblValueCurrency.Font = fntex
                Me.lblCurrency.Font = fntex
            Else
                Dim fntex As New Font(Me.lblValueCurrency.Font, FontStyle.Regular)
                Me.lblValueCurrency.Font = fntex
                Me.lblCurrency.Font = fntex
            End If
        Else
            ' Nothing selected: every label this handler manages goes back to regular.
            Dim fntex As New Font(Me.lblValueCurrency.Font, FontStyle.Regular)
            Me.lblValueCurrency.Font = fntex
            Me.lblCurrency.Font = fntex
            Me.lblTitle.Font = fntex
            Me.lblQuotaType.Font = fntex
            Me.lblActualQuota.Font = fntex
        End If
    End Sub

    ''' <summary>
    ''' Only the check marks change here; link rows are written or removed by SaveRegistration.
    ''' </summary>
    Private Sub btnSelectALLImm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectALLImm.Click
        Dim i As ListViewItem
        For Each i In Me.lstImm.Items
            i.Checked = True
        Next
    End Sub

    Private Sub btnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselectAll.Click
        Dim i As ListViewItem
        For Each i In Me.lstImm.Items
            i.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' The person row goes into the Person table at once, before the registration itself is saved;
    ''' cmdCancel removes it again if the registration is never saved.
    ''' </summary>
    Private Sub btAddPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddPerson.Click
        Dim frmPerson As New frmPerson
        If frmPerson.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Ties the person to this registration by id, which PopulatePerson and cmdCancel
            ' filter on.
            frmPerson._currentperson.REGISTRATIONID = Me.currentRegistration.REGISTRATIONID
            ' Adds the row only when its PERSONID is not already in the table, so a row already
            ' present is not added a second time.
            If _cgfile.Person.FindByPERSONID(frmPerson._currentperson.PERSONID) Is Nothing Then
                _cgfile.Person.AddPersonRow(frmPerson._currentperson)
            End If
            Me.PopulatePerson()
        End If
    End Sub

    ''' <summary>
    ''' Passes the selected row to the dialog so it is edited in place; after OK the same
    ''' add-if-missing step as in adding runs and the list is rebuilt.
    ''' </summary>
    Private Sub btEditPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditPerson.Click
        If Me.lstPersons.SelectedItems.Count = 0 Then
            MsgBox("Selectati o persoana pentru a o edita.", MsgBoxStyle.Exclamation, "Editare titular")
            Exit Sub
        Else
            Dim f As New frmPerson
            ' PERSONID is read from column 6 of the selected item, where PopulatePerson puts it.
            f._currentperson = _cgfile.Person.FindByPERSONID(CInt(Me.lstPersons.SelectedItems(0).SubItems(6).Text))

            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                f._currentperson.REGISTRATIONID = Me.currentRegistration.REGISTRATIONID
                If _cgfile.Person.FindByPERSONID(f._currentperson.PERSONID) Is Nothing Then
                    _cgfile.Person.AddPersonRow(f._currentperson)
                End If
                Me.PopulatePerson()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Yes the row leaves the Person table at once, whatever OK or Cancel the user picks later;
    ''' the list is rebuilt on either answer.
    ''' </summary>
    Private Sub btDelPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelPerson.Click
        If Me.lstPersons.SelectedItems.Count = 0 Then
            MsgBox("Selectati o persoana pentru a o putea sterge.", MsgBoxStyle.Exclamation, "Editare titular")
            Exit Sub
        Else
            Dim delPerson As CGXML.PersonRow = _cgfile.Person.FindByPERSONID(CInt(Me.lstPersons.SelectedItems(0).SubItems(6).Text))
            ' The name in the question is first name then last name, read from the row found
            ' through column 6.
            Dim ir As DialogResult = CType(MsgBox("Sunteti sigur ca vreti sa stergeti titulaturul " & delPerson.FIRSTNAME.ToString & " " & delPerson.LASTNAME.ToString & "?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Stergere titular"), DialogResult)
            If ir = Windows.Forms.DialogResult.Yes Then
                _cgfile.Person.RemovePersonRow(delPerson)
            End If
            Me.PopulatePerson()
        End If
    End Sub

    ''' <summary>
    ''' Opens the deed dialog on the current deed when currentdeedid is positive, or empty
    ''' otherwise.
    ''' </summary>
    Private Sub btnEditDeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDeed.Click
        Dim frmDeed As New frmActe
        If currentdeedid > 0 Then frmDeed._currentdeed = _cgfile.Deed.FindByDEEDID(currentdeedid)
        If frmDeed.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' On OK the deed is added to the Deed table if its DEEDID is new, and the registration
            ' row points at it straight away, before any save.
            currentdeedid = frmDeed._currentdeed.DEEDID
            If _cgfile.Deed.FindByDEEDID(currentdeedid) Is Nothing Then
                _cgfile.Deed.AddDeedRow(frmDeed._currentdeed)
            End If
            Me.currentRegistration.DEEDID = frmDeed._currentdeed.DEEDID
            ' Refreshes the deed number, date and type shown from the row just linked.
            PopulateDeed()
        End If
    End Sub

    ''' <summary>
    ''' Runs every check first without stopping at the first failure, so the user sees one message
    ''' per broken rule; only when all pass does it write the row and its property links. Returns
    ''' False with nothing written, or True after writing.
    ''' </summary>
    Private Function SaveRegistration() As Boolean
        Dim valid As Boolean = True


        If currentdeedid = -1 Then
            MsgBox("Orice inscriere se face in baza unui act. Va rugam introduceti un act aferent inscrierii.", MsgBoxStyle.Critical, "Validare inscriere")
            valid = False
        End If

        If Me.lstImm.CheckedItems.Count = 0 Then
            MsgBox("Orice inscriere trebuie sa faca referinta catre un imobil. Va rugam selectati imobilele sau componentele acestuia la care face referire instrierea.", MsgBoxStyle.Critical, "Validare inscriere")
            valid = False
        End If

        ' An empty position gets only this message; the numeric check below lets empty text pass
        ' so it is not reported twice.
        If Me.txtPosition.Text = "" Then
            MsgBox("Nu ati completat pozitia inscrierii.", MsgBoxStyle.Critical, "Validare inscriere")
            valid = False
        End If

        If Not (Me.txtPosition.Text = "" OrElse IsNumeric(Me.txtPosition.Text)) Then
            MsgBox("Valoarea introdusa pentru numarul pozitiei nu este numerica", MsgBoxStyle.Exclamation, "Validare inscriere")
            valid = False
        End If

        If Not (Me.rbLBPART2.Checked OrElse Me.rbLBPART3.Checked) Then
            MsgBox("Selectati partea de carte funciara din care face parte inscrierea.", MsgBoxStyle.Critical, "Validare inscriere")
            valid = False
        End If

        ' This sets ro-RO as the application culture, so IsDate and DateValue read the masked text
        ' as day.month.year, until the method returns.
        My.Application.ChangeCulture("ro-RO")
        ' The date is checked only when the mask is complete; a complete date later than now is
        ' rejected.
        If txtAPPDATE.MaskCompleted Then
            If Not IsDate(txtAPPDATE.Text) And txtAPPDATE.Text <> "00/00/0000" Then
                MsgBox("Data introdusa este incorecta. Verificati data introdusa sau setarile din Regional Settings", MsgBoxStyle.Exclamation, "Validare inscriere")
                valid = False
            ElseIf DateValue(txtAPPDATE.Text) > DateTime.Now Then
                MsgBox("Data introdusa este incorecta. Verificati data introdusa deoarece este mai mare ca data curenta", MsgBoxStyle.Exclamation, "Validare inscriere")
                valid = False
            End If
        End If
        If Not (txtAPPNO.Text = "" OrElse IsNumeric(Me.txtAPPNO.Text)) Then
            MsgBox("Valoarea introdusa pentru numarul cererii nu este numerica", MsgBoxStyle.Exclamation, "Validare inscriere")
            valid = False
        End If

        ' Number and date must be both given or both empty: a number of 15 with an unfinished date
        ' mask gets the missing-date message, and a complete date with no number the
        ' missing-number message.
        If txtAPPNO.Text = "" And txtAPPDATE.MaskCompleted Then
            MsgBox("Nu ati completat numarul cererii", MsgBoxStyle.Exclamation, "Validare inscriere")
            valid = False
        ElseIf txtAPPNO.Text <> "" And Not txtAPPDATE.MaskCompleted Then
            MsgBox("Nu ati completat data cererii", MsgBoxStyle.Exclamation, "Validare inscriere")
            valid = False
        End If
        If Me.cmbREGISTRATIONTYPE.SelectedIndex = -1 Then
            MsgBox("Selectati tipul inscrierii.", MsgBoxStyle.Critical, "Validare inscriere")
            valid = False
        Else
            ' NOTATION needs only the notes text; every other type needs at least one person and a
            ' right type.
            If Me.cmbREGISTRATIONTYPE.SelectedValue = "NOTATION" Then
                If Me.txtNOTES.Text.Trim = "" Then
                    MsgBox("Pentru inscrierea de tip NOTARE trebuie ca textul notei sa fie completat.", MsgBoxStyle.Critical, "Validare inscriere")
                    valid = False
                End If
            Else
                If Me.lstPersons.Items.Count = 0 Then
                    MsgBox("Inscrierea trebuie facuta in favoarea unui titular. Adaugati un titular in lista de persoane", MsgBoxStyle.Critical, "Validare inscriere")
                    valid = False
                End If

                If Me.cmbRIGHTTYPE.SelectedIndex >= 0 Then
                    Dim drv As DataRowView = CType(cmbRIGHTTYPE.SelectedItem, DataRowView)

                    ' Quota required: a quota type must be chosen, and the value must be
                    ' numerator/denominator with exactly one slash, both parts numeric and the
                    ' denominator not smaller than the numerator. Example: "1/2" passes, "12"
                    ' splits into one part, "1/2/3" into three, and "3/2" is above one.
                    If drv("REQUIRES_QUOTA").ToString = "1" Then
                        If cmbQUOTATYPE.SelectedIndex < 0 Then
                            MsgBox("Selectati un tip de cota aferent inscrierii", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        End If
                        If Me.txtACTUALQUOTA.Text.Trim.Length = 0 Then
                            MsgBox("Nu ati completat valoarea cotei.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf Me.txtACTUALQUOTA.Text.Split("/"c).Length = 1 Then
                            MsgBox("Cota de teren indiviza trebuie sa contina cel putin un caracter '/'.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf Me.txtACTUALQUOTA.Text.Split("/"c).Length > 2 Then
                            MsgBox("Cota de teren indiviza trebuie sa contina un singur caracter '/'.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf Not IsNumeric(Me.txtACTUALQUOTA.Text.Split("/"c)(0)) Then
                            MsgBox("Numaratorul nu este o valoare numerica.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf Not IsNumeric(Me.txtACTUALQUOTA.Text.Split("/"c)(1)) Then
                            MsgBox("Numitorul nu este o valoare numerica.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf CInt(Me.txtACTUALQUOTA.Text.Split("/"c)(1)) < CInt(Me.txtACTUALQUOTA.Text.Split("/"c)(0)) Then
                            MsgBox("Cota nu poate fi supraunitara (numarator>numitor).", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        End If
                    Else
                        'Validare actual quota si quota type cand cmbrighttype_selectedvalue nu necesita cota
                        If cmbQUOTATYPE.SelectedIndex > -1 AndAlso Me.txtACTUALQUOTA.Text.Trim.Length = 0 Then
                            MsgBox("Ati selectat un tip cota si nu ati completat valoarea acesteia. Fie eliminati tipul cota folosind tasta DELETE, fie completati valoare acesteia.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf cmbQUOTATYPE.SelectedIndex < 0 AndAlso Me.txtACTUALQUOTA.Text.Trim.Length <> 0 Then
                            MsgBox("Ati completat valoarea cotei fara sa completati tipul acesteia. Fie eliminati valoarea cotei, fie completati tipul acesteia.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf cmbQUOTATYPE.SelectedIndex > -1 AndAlso Me.txtACTUALQUOTA.Text.Trim.Length <> 0 Then
                            If Me.txtACTUALQUOTA.Text.Split("/"c).Length = 1 Then
                                MsgBox("Cota de teren indiviza trebuie sa contina un caracter '/'.", MsgBoxStyle.Critical, "Validare inscriere")
                                valid = False
                            ElseIf Me.txtACTUALQUOTA.Text.Split("/"c).Length > 2 Then
                                MsgBox("Cota de teren indiviza trebuie sa contina un singur caracter '/'.", MsgBoxStyle.Critical, "Validare inscriere")
                                valid = False
                            ElseIf Not IsNumeric(Me.txtACTUALQUOTA.Text.Split("/"c)(0)) Then
                                MsgBox("Numaratorul nu este o valoare numerica.", MsgBoxStyle.Critical, "Validare inscriere")
                                valid = False
                            ElseIf Not IsNumeric(Me.txtACTUALQUOTA.Text.Split("/"c)(1)) Then
                                MsgBox("Numitorul nu este o valoare numerica.", MsgBoxStyle.Critical, "Validare inscriere")
                                valid = False
                            ElseIf CInt(Me.txtACTUALQUOTA.Text.Split("/"c)(1)) < CInt(Me.txtACTUALQUOTA.Text.Split("/"c)(0)) Then
                                MsgBox("Cota nu poate fi supraunitara (numarator>numitor).", MsgBoxStyle.Critical, "Validare inscriere")
                                valid = False
                            End If
                        End If
                    End If
                    If drv("REQUIRES_TITLE").ToString = "1" Then
                        If Me.cmbTITLE.SelectedIndex < 0 Then
                            MsgBox("Nu ati completat modul de dobandire.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        End If
                    End If
                    ' Amount required: currency and value must come together and the value must be
                    ' numeric. With neither given, IsNumeric on the empty text is False, so an
                    ' amount is still demanded.
                    If drv("REQUIRES_AMOUNT").ToString = "1" Then
                        If cmbCURRENCYTYPE.SelectedIndex > -1 AndAlso Me.txtCURRENCYVALUE.Text.Trim.Length = 0 Then
                            MsgBox("Ati selectat un tip moneda si nu ati completat valoarea acesteia. Fie eliminati tipul moneda folosind tasta DELETE, fie completati valoare acesteia.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf cmbCURRENCYTYPE.SelectedIndex < 0 AndAlso Me.txtCURRENCYVALUE.Text.Trim.Length <> 0 Then
                            MsgBox("Ati completat valoarea  fara sa completati tipul monedei. Fie eliminati valoarea, fie completati moneda acesteia.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        ElseIf Not IsNumeric(Me.txtCURRENCYVALUE.Text) Then
                            MsgBox("Valoare inscrierii nu este numerica.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        End If
                    Else
                        ' Amount optional: the value is checked only when a currency is chosen,
                        ' and must then be numeric.
                        If cmbCURRENCYTYPE.SelectedIndex > -1 AndAlso Not IsNumeric(Me.txtCURRENCYVALUE.Text) Then
                            MsgBox("Valoare inscrierii nu este numerica.", MsgBoxStyle.Critical, "Validare inscriere")
                            valid = False
                        End If
                    End If
                Else
                    MsgBox("Selectati un tip de drept", MsgBoxStyle.Critical, "Validare inscriere")
                    valid = False
                End If
            End If
        End If

        ' Validation failed, so nothing is saved. The culture goes back to en-US, as after a saved
        ' deed, so that numbers typed later are not read with the ro-RO separators.
        If Not valid Then
            My.Application.ChangeCulture("en-US")
            Return valid
        End If

        'saving registration
        If Me.rbLBPART2.Checked Then
            ' Validation made sure one radio is checked, so LBPARTNO always becomes 2 or 3 here.
            Me.currentRegistration.LBPARTNO = 2
        ElseIf Me.rbLBPART3.Checked Then
            Me.currentRegistration.LBPARTNO = 3
        End If

        Me.currentRegistration.REGISTRATIONTYPE = CStr(cmbREGISTRATIONTYPE.SelectedValue)

        Me.currentRegistration.POSITION = CInt(Me.txtPosition.Text)

        ' NOTATION: every right field is nulled except RIGHTTYPE, which is set to an empty string,
        ' and notes and comments are stored.
        If Me.cmbREGISTRATIONTYPE.SelectedValue = "NOTATION" Then
            Me.currentRegistration.RIGHTTYPE = ""
            Me.currentRegistration.SetTITLENull()
            Me.currentRegistration.SetQUOTATYPENull()
            Me.currentRegistration.SetRIGHTCOMMENTNull()
            Me.currentRegistration.SetACTUALQUOTANull()
            Me.currentRegistration.NOTES = txtNOTES.Text
            Me.currentRegistration.COMMENTS = Me.txtCOMMENTS.Text
            Me.currentRegistration.SetVALUEAMOUNTNull()
            Me.currentRegistration.SetVALUECURRENCYNull()

            If txtAPPDATE.MaskCompleted Then
                ' DateValue reads the masked text under the ro-RO culture set before the date
                ' check.
                Me.currentRegistration.APPDATE = DateValue(txtAPPDATE.Text)
            Else
                Me.currentRegistration.SetAPPDATENull()
            End If

            If txtAPPNO.Text <> "" Then
                Me.currentRegistration.APPNO = CInt(txtAPPNO.Text)
            Else
                Me.currentRegistration.SetAPPNONull()
            End If

        ElseIf Me.cmbREGISTRATIONTYPE.SelectedValue = "POSESION_REGISTATION" Then
            ' Possession stores the fixed right and title that the type handler selected, together
            ' with the quota and the right comment.
            Me.currentRegistration.RIGHTTYPE = CStr(Me.cmbRIGHTTYPE.SelectedValue)
            Me.currentRegistration.TITLE = CStr(Me.cmbTITLE.SelectedValue)
            Me.currentRegistration.QUOTATYPE = CStr(Me.cmbQUOTATYPE.SelectedValue)
            Me.currentRegistration.RIGHTCOMMENT = Me.txtRIGHTCOMMENT.Text
            Me.currentRegistration.ACTUALQUOTA = Me.txtACTUALQUOTA.Text
            Me.currentRegistration.SetNOTESNull()
            Me.currentRegistration.COMMENTS = Me.txtCOMMENTS.Text
            Me.currentRegistration.SetVALUEAMOUNTNull()
            Me.currentRegistration.SetVALUECURRENCYNull()

            If txtAPPDATE.MaskCompleted Then
                Me.currentRegistration.APPDATE = DateValue(txtAPPDATE.Text)
            Else
                Me.currentRegistration.SetAPPDATENull()
            End If

            If txtAPPNO.Text <> "" Then
                Me.currentRegistration.APPNO = CInt(txtAPPNO.Text)
            Else
                Me.currentRegistration.SetAPPNONull()
            End If
        Else
            If txtAPPDATE.MaskCompleted Then
                Me.currentRegistration.APPDATE = DateValue(txtAPPDATE.Text)
            Else
                Me.currentRegistration.SetAPPDATENull()
            End If

            If txtAPPNO.Text <> "" Then
                Me.currentRegistration.APPNO = CInt(txtAPPNO.Text)
            Else
                Me.currentRegistration.SetAPPNONull()
            End If

            ' Title, quota and value are optional here and stored in pairs: a chosen quota type
            ' stores the quota text, otherwise both are nulled, and the same holds for currency
            ' and amount.
            Me.currentRegistration.RIGHTTYPE = CStr(Me.cmbRIGHTTYPE.SelectedValue)
            Me.currentRegistration.RIGHTCOMMENT = Me.txtRIGHTCOMMENT.Text
            If cmbTITLE.SelectedIndex > -1 Then
                Me.currentRegistration.TITLE = CStr(cmbTITLE.SelectedValue)
            Else
                Me.currentRegistration.SetTITLENull()
            End If
            If cmbQUOTATYPE.SelectedIndex > -1 Then
                Me.currentRegistration.QUOTATYPE = CStr(cmbQUOTATYPE.SelectedValue)
                Me.currentRegistration.ACTUALQUOTA = Me.txtACTUALQUOTA.Text
            Else
                Me.currentRegistration.SetQUOTATYPENull()
                Me.currentRegistration.SetACTUALQUOTANull()
            End If
            Me.currentRegistration.SetNOTESNull()
            Me.currentRegistration.COMMENTS = Me.txtCOMMENTS.Text
            If cmbCURRENCYTYPE.SelectedIndex > -1 Then
                Me.currentRegistration.VALUECURRENCY = CStr(cmbCURRENCYTYPE.SelectedValue)
                Me.currentRegistration.VALUEAMOUNT = Me.txtCURRENCYVALUE.Text
            Else
                Me.currentRegistration.SetVALUECURRENCYNull()
                Me.currentRegistration.SetVALUEAMOUNTNull()
            End If
        End If

        'save links to entities
        If _cgfile.Registration.FindByREGISTRATIONID(Me.currentRegistration.REGISTRATIONID) Is Nothing Then
            ' Only a new row is added; an edited row already in the table was changed in place
            ' above.
            _cgfile.Registration.AddRegistrationRow(Me.currentRegistration)
        End If

        Dim tmp As CGXML.RegistrationXEntityRow
        Dim itm As ListViewItem
        ' Syncs the link rows with the check marks: an unchecked item with link rows loses them, a
        ' checked item without a link gets a new row with only the matching id column set, and
        ' every other combination stays as it is. Example: land 7 checked with no link adds a row
        ' with this REGISTRATIONID and LANDID 7.
        For Each itm In Me.lstImm.Items
            If itm.SubItems(2).Text = "LAND" Then
                If _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID & " AND LANDID=" & itm.SubItems(3).Text).Length > 0 Then
                    If Not itm.Checked Then
                        For Each toRemoveRow As DataRow In _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID & " AND LANDID=" & itm.SubItems(3).Text)
                            _cgfile.RegistrationXEntity.RemoveRegistrationXEntityRow(CType(toRemoveRow, CGXML.RegistrationXEntityRow))
                        Next
                    End If
                Else
                    If itm.Checked Then
                        tmp = _cgfile.RegistrationXEntity.NewRegistrationXEntityRow
                        tmp.REGISTRATIONID = Me.currentRegistration.REGISTRATIONID
                        tmp.LANDID = CInt(itm.SubItems(3).Text)
                        _cgfile.RegistrationXEntity.AddRegistrationXEntityRow(tmp)
                    End If
                End If
            ElseIf itm.SubItems(2).Text = "BUILDING" Then
                If _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID & " AND BUILDINGID=" & itm.SubItems(3).Text).Length > 0 Then
                    If Not itm.Checked Then
                        For Each toRemoveRow As DataRow In _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID & " AND BUILDINGID=" & itm.SubItems(3).Text)
                            _cgfile.RegistrationXEntity.RemoveRegistrationXEntityRow(CType(toRemoveRow, CGXML.RegistrationXEntityRow))
                        Next
                    End If
                Else
                    If itm.Checked Then
                        tmp = _cgfile.RegistrationXEntity.NewRegistrationXEntityRow
                        tmp.REGISTRATIONID = Me.currentRegistration.REGISTRATIONID
                        tmp.BUILDINGID = CInt(itm.SubItems(3).Text)
                        _cgfile.RegistrationXEntity.AddRegistrationXEntityRow(tmp)
                    End If
                End If
            ElseIf itm.SubItems(2).Text = "IU" Then
                If _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID & " AND IUID=" & itm.SubItems(3).Text).Length > 0 Then
                    If Not itm.Checked Then
                        For Each toRemoveRow As DataRow In _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID & " AND IUID=" & itm.SubItems(3).Text)
                            _cgfile.RegistrationXEntity.RemoveRegistrationXEntityRow(CType(toRemoveRow, CGXML.RegistrationXEntityRow))
                        Next
                    End If
                Else
                    If itm.Checked Then
                        tmp = _cgfile.RegistrationXEntity.NewRegistrationXEntityRow
                        tmp.REGISTRATIONID = Me.currentRegistration.REGISTRATIONID
                        tmp.IUID = CInt(itm.SubItems(3).Text)
                        _cgfile.RegistrationXEntity.AddRegistrationXEntityRow(tmp)
                    End If
                End If
            End If
        Next

        ' Restores en-US on the success path, as the failure path does.
        My.Application.ChangeCulture("en-US")
        Return True
    End Function

    ''' <summary>
    ''' The dialog closes with OK only after a successful save; otherwise it stays open after the
    ''' validation messages.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If Not SaveRegistration() Then
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' A registration not in the table has never been saved, yet persons and a deed added in this
    ''' dialog are already in their tables; after confirmation they are removed. For a registration
    ''' already saved nothing is undone.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If _cgfile.Registration.FindByREGISTRATIONID(Me.currentRegistration.REGISTRATIONID) Is Nothing Then
            ' Asks only when there is something to lose; answering No keeps the dialog open.
            If _cgfile.Person.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID).Length > 0 Or currentdeedid > -1 Then
                Dim ir As DialogResult = CType(MsgBox("Sunteti sigur ca vreti sa renuntati la salvarea inscrierii? Exista date aferente titularilor/actelor introduse care nu vor fi salvate", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text), DialogResult)
                If ir = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            Dim roTemp As CGXML.PersonRow
            For Each tmp As DataRow In _cgfile.Person.Select("REGISTRATIONID=" & Me.currentRegistration.REGISTRATIONID)
                roTemp = CType(tmp, CGXML.PersonRow)
                _cgfile.Person.RemovePersonRow(roTemp)
            Next
            If currentdeedid > -1 Then
                ' The deed is removed by currentdeedid, so only a deed linked during this dialog
                ' is affected.
                _cgfile.Deed.RemoveDeedRow(_cgfile.Deed.FindByDEEDID(currentdeedid))
            End If
        End If

        ' Closing is done here because Load gave the button no DialogResult of its own.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmbREGISTRATIONTYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbREGISTRATIONTYPE.SelectedIndexChanged

    End Sub

    Private Sub cmbRIGHTTYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRIGHTTYPE.SelectedIndexChanged

    End Sub

    Private Sub cmbTITLE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTITLE.SelectedIndexChanged

    End Sub

    Private Sub cmbQUOTATYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbQUOTATYPE.SelectedIndexChanged

    End Sub

    Private Sub cmbCURRENCYTYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCURRENCYTYPE.SelectedIndexChanged

    End Sub
End Class
