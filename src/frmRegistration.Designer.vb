<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistration))
Me.GroupBox1 = New System.Windows.Forms.GroupBox
Me.btnEditDeed = New System.Windows.Forms.Button
Me.txtDEEDTYPE = New System.Windows.Forms.TextBox
Me.Label4 = New System.Windows.Forms.Label
Me.txtDEEDDETAILS = New System.Windows.Forms.TextBox
Me.Label3 = New System.Windows.Forms.Label
Me.grpApplication = New System.Windows.Forms.GroupBox
Me.txtAPPDATE = New System.Windows.Forms.MaskedTextBox
Me.Label2 = New System.Windows.Forms.Label
Me.txtAPPNO = New System.Windows.Forms.TextBox
Me.Label1 = New System.Windows.Forms.Label
Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
Me.pnlCommands = New System.Windows.Forms.Panel
Me.Label17 = New System.Windows.Forms.Label
Me.cmdCancel = New System.Windows.Forms.Button
Me.cmdOk = New System.Windows.Forms.Button
Me.grpPerson = New System.Windows.Forms.GroupBox
Me.lstPersons = New System.Windows.Forms.ListView
Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
Me.tlbPerson = New System.Windows.Forms.ToolStrip
Me.btAddPerson = New System.Windows.Forms.ToolStripButton
Me.btEditPerson = New System.Windows.Forms.ToolStripButton
Me.btDelPerson = New System.Windows.Forms.ToolStripButton
Me.GroupBox2 = New System.Windows.Forms.GroupBox
Me.txtCOMMENTS = New System.Windows.Forms.TextBox
Me.Label15 = New System.Windows.Forms.Label
Me.txtNOTES = New System.Windows.Forms.TextBox
Me.lblNotes = New System.Windows.Forms.Label
Me.txtCURRENCYVALUE = New System.Windows.Forms.TextBox
Me.lblValueCurrency = New System.Windows.Forms.Label
Me.cmbCURRENCYTYPE = New System.Windows.Forms.ComboBox
Me.lblCurrency = New System.Windows.Forms.Label
Me.cmbTITLE = New System.Windows.Forms.ComboBox
Me.lblTitle = New System.Windows.Forms.Label
Me.txtACTUALQUOTA = New System.Windows.Forms.TextBox
Me.lblActualQuota = New System.Windows.Forms.Label
Me.cmbQUOTATYPE = New System.Windows.Forms.ComboBox
Me.lblQuotaType = New System.Windows.Forms.Label
Me.txtRIGHTCOMMENT = New System.Windows.Forms.TextBox
Me.Label8 = New System.Windows.Forms.Label
Me.cmbRIGHTTYPE = New System.Windows.Forms.ComboBox
Me.lblRightType = New System.Windows.Forms.Label
Me.cmbREGISTRATIONTYPE = New System.Windows.Forms.ComboBox
Me.Label6 = New System.Windows.Forms.Label
Me.Label5 = New System.Windows.Forms.Label
Me.rbLBPART3 = New System.Windows.Forms.RadioButton
Me.rbLBPART2 = New System.Windows.Forms.RadioButton
Me.GroupBox3 = New System.Windows.Forms.GroupBox
Me.btnDeselectAll = New System.Windows.Forms.Button
Me.btnSelectALLImm = New System.Windows.Forms.Button
Me.lstImm = New System.Windows.Forms.ListView
Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
Me.Label7 = New System.Windows.Forms.Label
Me.txtPosition = New System.Windows.Forms.TextBox
Me.GroupBox1.SuspendLayout()
Me.grpApplication.SuspendLayout()
Me.TableLayoutPanel1.SuspendLayout()
Me.pnlCommands.SuspendLayout()
Me.grpPerson.SuspendLayout()
Me.tlbPerson.SuspendLayout()
Me.GroupBox2.SuspendLayout()
Me.GroupBox3.SuspendLayout()
Me.SuspendLayout()
'
'GroupBox1
'
Me.GroupBox1.Controls.Add(Me.btnEditDeed)
Me.GroupBox1.Controls.Add(Me.txtDEEDTYPE)
Me.GroupBox1.Controls.Add(Me.Label4)
Me.GroupBox1.Controls.Add(Me.txtDEEDDETAILS)
Me.GroupBox1.Controls.Add(Me.Label3)
Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
Me.GroupBox1.Location = New System.Drawing.Point(3, 53)
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.Size = New System.Drawing.Size(556, 44)
Me.GroupBox1.TabIndex = 1
Me.GroupBox1.TabStop = False
Me.GroupBox1.Text = "Act Inscriere"
'
'btnEditDeed
'
Me.btnEditDeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnEditDeed.Image = CType(resources.GetObject("btnEditDeed.Image"), System.Drawing.Image)
Me.btnEditDeed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.btnEditDeed.Location = New System.Drawing.Point(405, 14)
Me.btnEditDeed.Name = "btnEditDeed"
Me.btnEditDeed.Size = New System.Drawing.Size(142, 23)
Me.btnEditDeed.TabIndex = 2
Me.btnEditDeed.Text = "Editeaza Act (F10)"
Me.btnEditDeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.btnEditDeed.UseVisualStyleBackColor = True
'
'txtDEEDTYPE
'
Me.txtDEEDTYPE.Location = New System.Drawing.Point(292, 17)
Me.txtDEEDTYPE.Name = "txtDEEDTYPE"
Me.txtDEEDTYPE.ReadOnly = True
Me.txtDEEDTYPE.Size = New System.Drawing.Size(100, 20)
Me.txtDEEDTYPE.TabIndex = 1
'
'Label4
'
Me.Label4.AutoSize = True
Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.Location = New System.Drawing.Point(222, 20)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(48, 13)
Me.Label4.TabIndex = 3
Me.Label4.Text = "Tip Act"
'
'txtDEEDDETAILS
'
Me.txtDEEDDETAILS.Location = New System.Drawing.Point(117, 17)
Me.txtDEEDDETAILS.Name = "txtDEEDDETAILS"
Me.txtDEEDDETAILS.ReadOnly = True
Me.txtDEEDDETAILS.Size = New System.Drawing.Size(100, 20)
Me.txtDEEDDETAILS.TabIndex = 0
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.Location = New System.Drawing.Point(13, 20)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(99, 13)
Me.Label3.TabIndex = 0
Me.Label3.Text = "Numar/Data Act"
'
'grpApplication
'
Me.grpApplication.Controls.Add(Me.txtAPPDATE)
Me.grpApplication.Controls.Add(Me.Label2)
Me.grpApplication.Controls.Add(Me.txtAPPNO)
Me.grpApplication.Controls.Add(Me.Label1)
Me.grpApplication.Dock = System.Windows.Forms.DockStyle.Fill
Me.grpApplication.Location = New System.Drawing.Point(3, 3)
Me.grpApplication.Name = "grpApplication"
Me.grpApplication.Size = New System.Drawing.Size(556, 44)
Me.grpApplication.TabIndex = 0
Me.grpApplication.TabStop = False
Me.grpApplication.Text = "Cerere Inscriere"
'
'txtAPPDATE
'
Me.txtAPPDATE.Location = New System.Drawing.Point(287, 17)
Me.txtAPPDATE.Mask = "00.00.0000"
Me.txtAPPDATE.Name = "txtAPPDATE"
Me.txtAPPDATE.Size = New System.Drawing.Size(65, 20)
Me.txtAPPDATE.TabIndex = 3
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.Location = New System.Drawing.Point(222, 20)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(64, 13)
Me.Label2.TabIndex = 2
Me.Label2.Text = "Data Cerere"
'
'txtAPPNO
'
Me.txtAPPNO.Location = New System.Drawing.Point(116, 17)
Me.txtAPPNO.Name = "txtAPPNO"
Me.txtAPPNO.Size = New System.Drawing.Size(100, 20)
Me.txtAPPNO.TabIndex = 0
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Location = New System.Drawing.Point(10, 20)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(72, 13)
Me.Label1.TabIndex = 0
Me.Label1.Text = "Numar Cerere"
'
'TableLayoutPanel1
'
Me.TableLayoutPanel1.ColumnCount = 1
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
Me.TableLayoutPanel1.Controls.Add(Me.pnlCommands, 0, 5)
Me.TableLayoutPanel1.Controls.Add(Me.grpPerson, 0, 4)
Me.TableLayoutPanel1.Controls.Add(Me.grpApplication, 0, 0)
Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 3)
Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 2)
Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
Me.TableLayoutPanel1.RowCount = 6
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 358.0!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
Me.TableLayoutPanel1.Size = New System.Drawing.Size(562, 752)
Me.TableLayoutPanel1.TabIndex = 0
'
'pnlCommands
'
Me.pnlCommands.Controls.Add(Me.Label17)
Me.pnlCommands.Controls.Add(Me.cmdCancel)
Me.pnlCommands.Controls.Add(Me.cmdOk)
Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
Me.pnlCommands.Location = New System.Drawing.Point(3, 703)
Me.pnlCommands.Name = "pnlCommands"
Me.pnlCommands.Size = New System.Drawing.Size(556, 46)
Me.pnlCommands.TabIndex = 5
'
'Label17
'
Me.Label17.AutoSize = True
Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label17.Location = New System.Drawing.Point(8, 24)
Me.Label17.Name = "Label17"
Me.Label17.Size = New System.Drawing.Size(172, 13)
Me.Label17.TabIndex = 41
Me.Label17.Text = "Campurile ingrosate sunt obligatorii!"
'
'cmdCancel
'
Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.cmdCancel.Location = New System.Drawing.Point(469, 9)
Me.cmdCancel.Name = "cmdCancel"
Me.cmdCancel.Size = New System.Drawing.Size(75, 26)
Me.cmdCancel.TabIndex = 1
Me.cmdCancel.Text = "&Renunta"
Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.cmdCancel.UseVisualStyleBackColor = True
'
'cmdOk
'
Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.cmdOk.Location = New System.Drawing.Point(385, 9)
Me.cmdOk.Name = "cmdOk"
Me.cmdOk.Size = New System.Drawing.Size(78, 26)
Me.cmdOk.TabIndex = 0
Me.cmdOk.Text = "&Salveaza"
Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.cmdOk.UseVisualStyleBackColor = True
'
'grpPerson
'
Me.grpPerson.Controls.Add(Me.lstPersons)
Me.grpPerson.Controls.Add(Me.tlbPerson)
Me.grpPerson.Dock = System.Windows.Forms.DockStyle.Fill
Me.grpPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.grpPerson.Location = New System.Drawing.Point(3, 581)
Me.grpPerson.Name = "grpPerson"
Me.grpPerson.Size = New System.Drawing.Size(556, 116)
Me.grpPerson.TabIndex = 4
Me.grpPerson.TabStop = False
Me.grpPerson.Text = "Persoane"
'
'lstPersons
'
Me.lstPersons.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
Me.lstPersons.Dock = System.Windows.Forms.DockStyle.Fill
Me.lstPersons.FullRowSelect = True
Me.lstPersons.GridLines = True
Me.lstPersons.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
Me.lstPersons.HideSelection = False
Me.lstPersons.Location = New System.Drawing.Point(3, 16)
Me.lstPersons.MultiSelect = False
Me.lstPersons.Name = "lstPersons"
Me.lstPersons.ShowItemToolTips = True
Me.lstPersons.Size = New System.Drawing.Size(550, 72)
Me.lstPersons.TabIndex = 0
Me.lstPersons.UseCompatibleStateImageBehavior = False
Me.lstPersons.View = System.Windows.Forms.View.Details
'
'ColumnHeader3
'
Me.ColumnHeader3.Text = "Nume/Denumire"
Me.ColumnHeader3.Width = 115
'
'ColumnHeader4
'
Me.ColumnHeader4.Text = "Prenume"
Me.ColumnHeader4.Width = 117
'
'ColumnHeader5
'
Me.ColumnHeader5.Text = "CNP"
Me.ColumnHeader5.Width = 85
'
'ColumnHeader6
'
Me.ColumnHeader6.Text = "Tip persoana"
Me.ColumnHeader6.Width = 75
'
'ColumnHeader7
'
Me.ColumnHeader7.Text = "Nota"
Me.ColumnHeader7.Width = 77
'
'ColumnHeader8
'
Me.ColumnHeader8.Text = "Adresa"
'
'tlbPerson
'
Me.tlbPerson.Dock = System.Windows.Forms.DockStyle.Bottom
Me.tlbPerson.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
Me.tlbPerson.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btAddPerson, Me.btEditPerson, Me.btDelPerson})
Me.tlbPerson.Location = New System.Drawing.Point(3, 88)
Me.tlbPerson.Name = "tlbPerson"
Me.tlbPerson.Size = New System.Drawing.Size(550, 25)
Me.tlbPerson.TabIndex = 1
Me.tlbPerson.Text = "ToolStrip5"
'
'btAddPerson
'
Me.btAddPerson.Image = CType(resources.GetObject("btAddPerson.Image"), System.Drawing.Image)
Me.btAddPerson.ImageTransparentColor = System.Drawing.Color.Magenta
Me.btAddPerson.Name = "btAddPerson"
Me.btAddPerson.Size = New System.Drawing.Size(97, 22)
Me.btAddPerson.Text = "Adauga (F11)"
'
'btEditPerson
'
Me.btEditPerson.Image = CType(resources.GetObject("btEditPerson.Image"), System.Drawing.Image)
Me.btEditPerson.ImageTransparentColor = System.Drawing.Color.Magenta
Me.btEditPerson.Name = "btEditPerson"
Me.btEditPerson.Size = New System.Drawing.Size(126, 22)
Me.btEditPerson.Text = "Editeaza (Ctrl+F11)"
'
'btDelPerson
'
Me.btDelPerson.Image = CType(resources.GetObject("btDelPerson.Image"), System.Drawing.Image)
Me.btDelPerson.ImageTransparentColor = System.Drawing.Color.Magenta
Me.btDelPerson.Name = "btDelPerson"
Me.btDelPerson.Size = New System.Drawing.Size(60, 22)
Me.btDelPerson.Text = "Sterge"
'
'GroupBox2
'
Me.GroupBox2.Controls.Add(Me.txtPosition)
Me.GroupBox2.Controls.Add(Me.Label7)
Me.GroupBox2.Controls.Add(Me.txtCOMMENTS)
Me.GroupBox2.Controls.Add(Me.Label15)
Me.GroupBox2.Controls.Add(Me.txtNOTES)
Me.GroupBox2.Controls.Add(Me.lblNotes)
Me.GroupBox2.Controls.Add(Me.txtCURRENCYVALUE)
Me.GroupBox2.Controls.Add(Me.lblValueCurrency)
Me.GroupBox2.Controls.Add(Me.cmbCURRENCYTYPE)
Me.GroupBox2.Controls.Add(Me.lblCurrency)
Me.GroupBox2.Controls.Add(Me.cmbTITLE)
Me.GroupBox2.Controls.Add(Me.lblTitle)
Me.GroupBox2.Controls.Add(Me.txtACTUALQUOTA)
Me.GroupBox2.Controls.Add(Me.lblActualQuota)
Me.GroupBox2.Controls.Add(Me.cmbQUOTATYPE)
Me.GroupBox2.Controls.Add(Me.lblQuotaType)
Me.GroupBox2.Controls.Add(Me.txtRIGHTCOMMENT)
Me.GroupBox2.Controls.Add(Me.Label8)
Me.GroupBox2.Controls.Add(Me.cmbRIGHTTYPE)
Me.GroupBox2.Controls.Add(Me.lblRightType)
Me.GroupBox2.Controls.Add(Me.cmbREGISTRATIONTYPE)
Me.GroupBox2.Controls.Add(Me.Label6)
Me.GroupBox2.Controls.Add(Me.Label5)
Me.GroupBox2.Controls.Add(Me.rbLBPART3)
Me.GroupBox2.Controls.Add(Me.rbLBPART2)
Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
Me.GroupBox2.Location = New System.Drawing.Point(3, 223)
Me.GroupBox2.Name = "GroupBox2"
Me.GroupBox2.Size = New System.Drawing.Size(556, 352)
Me.GroupBox2.TabIndex = 3
Me.GroupBox2.TabStop = False
Me.GroupBox2.Text = "Detalii inscriere"
'
'txtCOMMENTS
'
Me.txtCOMMENTS.Enabled = False
Me.txtCOMMENTS.Location = New System.Drawing.Point(21, 301)
Me.txtCOMMENTS.Multiline = True
Me.txtCOMMENTS.Name = "txtCOMMENTS"
Me.txtCOMMENTS.Size = New System.Drawing.Size(512, 44)
Me.txtCOMMENTS.TabIndex = 11
'
'Label15
'
Me.Label15.AutoSize = True
Me.Label15.Location = New System.Drawing.Point(20, 285)
Me.Label15.Name = "Label15"
Me.Label15.Size = New System.Drawing.Size(57, 13)
Me.Label15.TabIndex = 21
Me.Label15.Text = "Observatii:"
'
'txtNOTES
'
Me.txtNOTES.Enabled = False
Me.txtNOTES.Location = New System.Drawing.Point(21, 240)
Me.txtNOTES.Multiline = True
Me.txtNOTES.Name = "txtNOTES"
Me.txtNOTES.Size = New System.Drawing.Size(512, 44)
Me.txtNOTES.TabIndex = 10
'
'lblNotes
'
Me.lblNotes.AutoSize = True
Me.lblNotes.Location = New System.Drawing.Point(20, 224)
Me.lblNotes.Name = "lblNotes"
Me.lblNotes.Size = New System.Drawing.Size(33, 13)
Me.lblNotes.TabIndex = 19
Me.lblNotes.Text = "Nota:"
'
'txtCURRENCYVALUE
'
Me.txtCURRENCYVALUE.Enabled = False
Me.txtCURRENCYVALUE.Location = New System.Drawing.Point(372, 197)
Me.txtCURRENCYVALUE.Name = "txtCURRENCYVALUE"
Me.txtCURRENCYVALUE.Size = New System.Drawing.Size(159, 20)
Me.txtCURRENCYVALUE.TabIndex = 9
'
'lblValueCurrency
'
Me.lblValueCurrency.AutoSize = True
Me.lblValueCurrency.Location = New System.Drawing.Point(281, 199)
Me.lblValueCurrency.Name = "lblValueCurrency"
Me.lblValueCurrency.Size = New System.Drawing.Size(46, 13)
Me.lblValueCurrency.TabIndex = 17
Me.lblValueCurrency.Text = "Valoare:"
'
'cmbCURRENCYTYPE
'
Me.cmbCURRENCYTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbCURRENCYTYPE.Enabled = False
Me.cmbCURRENCYTYPE.FormattingEnabled = True
Me.cmbCURRENCYTYPE.Location = New System.Drawing.Point(117, 196)
Me.cmbCURRENCYTYPE.Name = "cmbCURRENCYTYPE"
Me.cmbCURRENCYTYPE.Size = New System.Drawing.Size(159, 21)
Me.cmbCURRENCYTYPE.TabIndex = 8
'
'lblCurrency
'
Me.lblCurrency.AutoSize = True
Me.lblCurrency.Location = New System.Drawing.Point(18, 200)
Me.lblCurrency.Name = "lblCurrency"
Me.lblCurrency.Size = New System.Drawing.Size(49, 13)
Me.lblCurrency.TabIndex = 15
Me.lblCurrency.Text = "Moneda:"
'
'cmbTITLE
'
Me.cmbTITLE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbTITLE.Enabled = False
Me.cmbTITLE.FormattingEnabled = True
Me.cmbTITLE.Location = New System.Drawing.Point(117, 142)
Me.cmbTITLE.Name = "cmbTITLE"
Me.cmbTITLE.Size = New System.Drawing.Size(159, 21)
Me.cmbTITLE.TabIndex = 5
'
'lblTitle
'
Me.lblTitle.AutoSize = True
Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblTitle.Location = New System.Drawing.Point(17, 145)
Me.lblTitle.Name = "lblTitle"
Me.lblTitle.Size = New System.Drawing.Size(81, 13)
Me.lblTitle.TabIndex = 13
Me.lblTitle.Text = "Mod dobandire:"
'
'txtACTUALQUOTA
'
Me.txtACTUALQUOTA.Enabled = False
Me.txtACTUALQUOTA.Location = New System.Drawing.Point(372, 171)
Me.txtACTUALQUOTA.Name = "txtACTUALQUOTA"
Me.txtACTUALQUOTA.Size = New System.Drawing.Size(159, 20)
Me.txtACTUALQUOTA.TabIndex = 7
'
'lblActualQuota
'
Me.lblActualQuota.AutoSize = True
Me.lblActualQuota.Location = New System.Drawing.Point(281, 173)
Me.lblActualQuota.Name = "lblActualQuota"
Me.lblActualQuota.Size = New System.Drawing.Size(71, 13)
Me.lblActualQuota.TabIndex = 11
Me.lblActualQuota.Text = "Valoare Cota:"
'
'cmbQUOTATYPE
'
Me.cmbQUOTATYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbQUOTATYPE.Enabled = False
Me.cmbQUOTATYPE.FormattingEnabled = True
Me.cmbQUOTATYPE.Location = New System.Drawing.Point(117, 170)
Me.cmbQUOTATYPE.Name = "cmbQUOTATYPE"
Me.cmbQUOTATYPE.Size = New System.Drawing.Size(159, 21)
Me.cmbQUOTATYPE.TabIndex = 6
'
'lblQuotaType
'
Me.lblQuotaType.AutoSize = True
Me.lblQuotaType.Location = New System.Drawing.Point(17, 173)
Me.lblQuotaType.Name = "lblQuotaType"
Me.lblQuotaType.Size = New System.Drawing.Size(50, 13)
Me.lblQuotaType.TabIndex = 9
Me.lblQuotaType.Text = "Tip Cota:"
'
'txtRIGHTCOMMENT
'
Me.txtRIGHTCOMMENT.Enabled = False
Me.txtRIGHTCOMMENT.Location = New System.Drawing.Point(19, 92)
Me.txtRIGHTCOMMENT.Multiline = True
Me.txtRIGHTCOMMENT.Name = "txtRIGHTCOMMENT"
Me.txtRIGHTCOMMENT.Size = New System.Drawing.Size(512, 44)
Me.txtRIGHTCOMMENT.TabIndex = 4
'
'Label8
'
Me.Label8.AutoSize = True
Me.Label8.Location = New System.Drawing.Point(18, 76)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(68, 13)
Me.Label8.TabIndex = 7
Me.Label8.Text = "Detalii Drept:"
'
'cmbRIGHTTYPE
'
Me.cmbRIGHTTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbRIGHTTYPE.Enabled = False
Me.cmbRIGHTTYPE.FormattingEnabled = True
Me.cmbRIGHTTYPE.Location = New System.Drawing.Point(372, 44)
Me.cmbRIGHTTYPE.Name = "cmbRIGHTTYPE"
Me.cmbRIGHTTYPE.Size = New System.Drawing.Size(159, 21)
Me.cmbRIGHTTYPE.TabIndex = 3
'
'lblRightType
'
Me.lblRightType.AutoSize = True
Me.lblRightType.Location = New System.Drawing.Point(281, 47)
Me.lblRightType.Name = "lblRightType"
Me.lblRightType.Size = New System.Drawing.Size(54, 13)
Me.lblRightType.TabIndex = 5
Me.lblRightType.Text = "Tip Drept:"
'
'cmbREGISTRATIONTYPE
'
Me.cmbREGISTRATIONTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbREGISTRATIONTYPE.Enabled = False
Me.cmbREGISTRATIONTYPE.FormattingEnabled = True
Me.cmbREGISTRATIONTYPE.Location = New System.Drawing.Point(117, 44)
Me.cmbREGISTRATIONTYPE.Name = "cmbREGISTRATIONTYPE"
Me.cmbREGISTRATIONTYPE.Size = New System.Drawing.Size(159, 21)
Me.cmbREGISTRATIONTYPE.TabIndex = 2
'
'Label6
'
Me.Label6.AutoSize = True
Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label6.Location = New System.Drawing.Point(17, 47)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(82, 13)
Me.Label6.TabIndex = 3
Me.Label6.Text = "Tip Inscriere:"
'
'Label5
'
Me.Label5.AutoSize = True
Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label5.Location = New System.Drawing.Point(18, 22)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(60, 13)
Me.Label5.TabIndex = 2
Me.Label5.Text = "Parte CF:"
'
'rbLBPART3
'
Me.rbLBPART3.AutoSize = True
Me.rbLBPART3.Location = New System.Drawing.Point(189, 18)
Me.rbLBPART3.Name = "rbLBPART3"
Me.rbLBPART3.Size = New System.Drawing.Size(74, 17)
Me.rbLBPART3.TabIndex = 1
Me.rbLBPART3.TabStop = True
Me.rbLBPART3.Text = "Partea 3-a"
Me.rbLBPART3.UseVisualStyleBackColor = True
'
'rbLBPART2
'
Me.rbLBPART2.AutoSize = True
Me.rbLBPART2.Location = New System.Drawing.Point(104, 18)
Me.rbLBPART2.Name = "rbLBPART2"
Me.rbLBPART2.Size = New System.Drawing.Size(74, 17)
Me.rbLBPART2.TabIndex = 0
Me.rbLBPART2.TabStop = True
Me.rbLBPART2.Text = "Partea 2-a"
Me.rbLBPART2.UseVisualStyleBackColor = True
'
'GroupBox3
'
Me.GroupBox3.Controls.Add(Me.btnDeselectAll)
Me.GroupBox3.Controls.Add(Me.btnSelectALLImm)
Me.GroupBox3.Controls.Add(Me.lstImm)
Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.GroupBox3.Location = New System.Drawing.Point(3, 103)
Me.GroupBox3.Name = "GroupBox3"
Me.GroupBox3.Size = New System.Drawing.Size(556, 114)
Me.GroupBox3.TabIndex = 2
Me.GroupBox3.TabStop = False
Me.GroupBox3.Text = "Referinte imobile"
'
'btnDeselectAll
'
Me.btnDeselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnDeselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnDeselectAll.Image = CType(resources.GetObject("btnDeselectAll.Image"), System.Drawing.Image)
Me.btnDeselectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.btnDeselectAll.Location = New System.Drawing.Point(427, 45)
Me.btnDeselectAll.Name = "btnDeselectAll"
Me.btnDeselectAll.Size = New System.Drawing.Size(120, 23)
Me.btnDeselectAll.TabIndex = 2
Me.btnDeselectAll.Text = "Deselecteaza Tot"
Me.btnDeselectAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.btnDeselectAll.UseVisualStyleBackColor = True
'
'btnSelectALLImm
'
Me.btnSelectALLImm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnSelectALLImm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnSelectALLImm.Image = CType(resources.GetObject("btnSelectALLImm.Image"), System.Drawing.Image)
Me.btnSelectALLImm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.btnSelectALLImm.Location = New System.Drawing.Point(427, 16)
Me.btnSelectALLImm.Name = "btnSelectALLImm"
Me.btnSelectALLImm.Size = New System.Drawing.Size(120, 23)
Me.btnSelectALLImm.TabIndex = 1
Me.btnSelectALLImm.Text = "Selecteaza Tot"
Me.btnSelectALLImm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
Me.btnSelectALLImm.UseVisualStyleBackColor = True
'
'lstImm
'
Me.lstImm.CheckBoxes = True
Me.lstImm.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
Me.lstImm.Dock = System.Windows.Forms.DockStyle.Left
Me.lstImm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstImm.FullRowSelect = True
Me.lstImm.GridLines = True
Me.lstImm.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
Me.lstImm.Location = New System.Drawing.Point(3, 16)
Me.lstImm.MultiSelect = False
Me.lstImm.Name = "lstImm"
Me.lstImm.ShowItemToolTips = True
Me.lstImm.Size = New System.Drawing.Size(389, 95)
Me.lstImm.TabIndex = 0
Me.lstImm.UseCompatibleStateImageBehavior = False
Me.lstImm.View = System.Windows.Forms.View.Details
'
'ColumnHeader1
'
Me.ColumnHeader1.Text = "Descriere imobil "
Me.ColumnHeader1.Width = 217
'
'ColumnHeader2
'
Me.ColumnHeader2.Text = "Tip Imobil"
Me.ColumnHeader2.Width = 157
'
'Label7
'
Me.Label7.AutoSize = True
Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label7.Location = New System.Drawing.Point(281, 22)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(49, 13)
Me.Label7.TabIndex = 22
Me.Label7.Text = "Pozitia:"
'
'txtPosition
'
Me.txtPosition.Location = New System.Drawing.Point(372, 17)
Me.txtPosition.Name = "txtPosition"
Me.txtPosition.Size = New System.Drawing.Size(100, 20)
Me.txtPosition.TabIndex = 23
'
'frmRegistration
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.CancelButton = Me.cmdCancel
Me.ClientSize = New System.Drawing.Size(562, 752)
Me.Controls.Add(Me.TableLayoutPanel1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.KeyPreview = True
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmRegistration"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "Inscrieri"
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
Me.grpApplication.ResumeLayout(False)
Me.grpApplication.PerformLayout()
Me.TableLayoutPanel1.ResumeLayout(False)
Me.pnlCommands.ResumeLayout(False)
Me.pnlCommands.PerformLayout()
Me.grpPerson.ResumeLayout(False)
Me.grpPerson.PerformLayout()
Me.tlbPerson.ResumeLayout(False)
Me.tlbPerson.PerformLayout()
Me.GroupBox2.ResumeLayout(False)
Me.GroupBox2.PerformLayout()
Me.GroupBox3.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEditDeed As System.Windows.Forms.Button
    Friend WithEvents txtDEEDTYPE As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDEEDDETAILS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpApplication As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAPPNO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rbLBPART3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbLBPART2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblActualQuota As System.Windows.Forms.Label
    Friend WithEvents cmbQUOTATYPE As System.Windows.Forms.ComboBox
    Friend WithEvents lblQuotaType As System.Windows.Forms.Label
    Friend WithEvents txtRIGHTCOMMENT As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbRIGHTTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents lblRightType As System.Windows.Forms.Label
    Friend WithEvents cmbREGISTRATIONTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCURRENCYVALUE As System.Windows.Forms.TextBox
    Friend WithEvents lblValueCurrency As System.Windows.Forms.Label
    Friend WithEvents cmbCURRENCYTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cmbTITLE As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtACTUALQUOTA As System.Windows.Forms.TextBox
    Friend WithEvents txtNOTES As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtCOMMENTS As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstImm As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpPerson As System.Windows.Forms.GroupBox
    Friend WithEvents lstPersons As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeselectAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectALLImm As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents tlbPerson As System.Windows.Forms.ToolStrip
    Friend WithEvents btAddPerson As System.Windows.Forms.ToolStripButton
    Friend WithEvents btEditPerson As System.Windows.Forms.ToolStripButton
    Friend WithEvents btDelPerson As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtAPPDATE As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
