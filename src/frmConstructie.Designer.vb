<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConstructie
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConstructie))
        Me.txtBuildNo = New System.Windows.Forms.TextBox
        Me.lblBuildNo = New System.Windows.Forms.Label
        Me.txtMeasuredArea = New System.Windows.Forms.TextBox
        Me.lblMeasuredArea = New System.Windows.Forms.Label
        Me.txtTotalArea = New System.Windows.Forms.TextBox
        Me.lblTotalArea = New System.Windows.Forms.Label
        Me.lblDestCode = New System.Windows.Forms.Label
        Me.cmbDestCode = New System.Windows.Forms.ComboBox
        Me.txtLevelsNo = New System.Windows.Forms.TextBox
        Me.lblLevelsNo = New System.Windows.Forms.Label
        Me.txtIUNo = New System.Windows.Forms.TextBox
        Me.lblIUNo = New System.Windows.Forms.Label
        Me.txtTaxValue = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblTaxValue = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.grpAddress = New System.Windows.Forms.GroupBox
        Me.cmdBuildAddress = New System.Windows.Forms.Button
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.grpNotes = New System.Windows.Forms.GroupBox
        Me.chkAreActe = New System.Windows.Forms.CheckBox
        Me.txtSupActe = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTopoNo = New System.Windows.Forms.TextBox
        Me.lblTopoNo = New System.Windows.Forms.Label
        Me.pnlCommands = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.HelpProviderBuilding = New System.Windows.Forms.HelpProvider
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtPAPERCADNO = New System.Windows.Forms.TextBox
        Me.lblPAPERCADNO = New System.Windows.Forms.Label
        Me.txtE2IDENTIFIER = New System.Windows.Forms.TextBox
        Me.lblE2IDENTIFIER = New System.Windows.Forms.Label
        Me.txtPAPERLBNO = New System.Windows.Forms.TextBox
        Me.lblPAPERLBNO = New System.Windows.Forms.Label
        Me.txtCadgenNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpAddress.SuspendLayout()
        Me.grpNotes.SuspendLayout()
        Me.pnlCommands.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtBuildNo
        '
        Me.txtBuildNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtBuildNo, "Constructie")
        Me.txtBuildNo.Location = New System.Drawing.Point(212, 55)
        Me.txtBuildNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtBuildNo.MaxLength = 200
        Me.txtBuildNo.Name = "txtBuildNo"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtBuildNo, True)
        Me.txtBuildNo.Size = New System.Drawing.Size(276, 22)
        Me.txtBuildNo.TabIndex = 0
        '
        'lblBuildNo
        '
        Me.lblBuildNo.AutoSize = True
        Me.lblBuildNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuildNo.Location = New System.Drawing.Point(11, 59)
        Me.lblBuildNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBuildNo.Name = "lblBuildNo"
        Me.lblBuildNo.Size = New System.Drawing.Size(140, 17)
        Me.lblBuildNo.TabIndex = 9
        Me.lblBuildNo.Text = "Numar constructie"
        '
        'txtMeasuredArea
        '
        Me.txtMeasuredArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtMeasuredArea, "Constructie")
        Me.txtMeasuredArea.Location = New System.Drawing.Point(212, 241)
        Me.txtMeasuredArea.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMeasuredArea.MaxLength = 20
        Me.txtMeasuredArea.Name = "txtMeasuredArea"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtMeasuredArea, True)
        Me.txtMeasuredArea.Size = New System.Drawing.Size(276, 22)
        Me.txtMeasuredArea.TabIndex = 6
        '
        'lblMeasuredArea
        '
        Me.lblMeasuredArea.AutoSize = True
        Me.lblMeasuredArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasuredArea.Location = New System.Drawing.Point(12, 245)
        Me.lblMeasuredArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMeasuredArea.Name = "lblMeasuredArea"
        Me.lblMeasuredArea.Size = New System.Drawing.Size(196, 17)
        Me.lblMeasuredArea.TabIndex = 11
        Me.lblMeasuredArea.Text = "Supr. construita masurata"
        '
        'txtTotalArea
        '
        Me.txtTotalArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtTotalArea, "Constructie")
        Me.txtTotalArea.Location = New System.Drawing.Point(212, 305)
        Me.txtTotalArea.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTotalArea.Name = "txtTotalArea"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtTotalArea, True)
        Me.txtTotalArea.Size = New System.Drawing.Size(276, 22)
        Me.txtTotalArea.TabIndex = 8
        '
        'lblTotalArea
        '
        Me.lblTotalArea.AutoSize = True
        Me.lblTotalArea.Location = New System.Drawing.Point(12, 309)
        Me.lblTotalArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalArea.Name = "lblTotalArea"
        Me.lblTotalArea.Size = New System.Drawing.Size(149, 17)
        Me.lblTotalArea.TabIndex = 13
        Me.lblTotalArea.Text = "Suprafata desfasurata"
        '
        'lblDestCode
        '
        Me.lblDestCode.AutoSize = True
        Me.lblDestCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestCode.Location = New System.Drawing.Point(12, 341)
        Me.lblDestCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDestCode.Name = "lblDestCode"
        Me.lblDestCode.Size = New System.Drawing.Size(159, 17)
        Me.lblDestCode.TabIndex = 15
        Me.lblDestCode.Text = "Cod grupa destinatie"
        '
        'cmbDestCode
        '
        Me.cmbDestCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDestCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDestCode.DropDownWidth = 200
        Me.cmbDestCode.FormattingEnabled = True
        Me.HelpProviderBuilding.SetHelpKeyword(Me.cmbDestCode, "Constructie")
        Me.cmbDestCode.Location = New System.Drawing.Point(212, 337)
        Me.cmbDestCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbDestCode.Name = "cmbDestCode"
        Me.HelpProviderBuilding.SetShowHelp(Me.cmbDestCode, True)
        Me.cmbDestCode.Size = New System.Drawing.Size(276, 24)
        Me.cmbDestCode.TabIndex = 9
        '
        'txtLevelsNo
        '
        Me.txtLevelsNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtLevelsNo, "Constructie")
        Me.txtLevelsNo.Location = New System.Drawing.Point(212, 370)
        Me.txtLevelsNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLevelsNo.MaxLength = 3
        Me.txtLevelsNo.Name = "txtLevelsNo"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtLevelsNo, True)
        Me.txtLevelsNo.Size = New System.Drawing.Size(276, 22)
        Me.txtLevelsNo.TabIndex = 10
        '
        'lblLevelsNo
        '
        Me.lblLevelsNo.AutoSize = True
        Me.lblLevelsNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevelsNo.Location = New System.Drawing.Point(12, 374)
        Me.lblLevelsNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLevelsNo.Name = "lblLevelsNo"
        Me.lblLevelsNo.Size = New System.Drawing.Size(103, 17)
        Me.lblLevelsNo.TabIndex = 18
        Me.lblLevelsNo.Text = "Numar nivele"
        '
        'txtIUNo
        '
        Me.txtIUNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtIUNo, "Constructie")
        Me.txtIUNo.Location = New System.Drawing.Point(212, 402)
        Me.txtIUNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtIUNo.MaxLength = 3
        Me.txtIUNo.Name = "txtIUNo"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtIUNo, True)
        Me.txtIUNo.Size = New System.Drawing.Size(276, 22)
        Me.txtIUNo.TabIndex = 11
        '
        'lblIUNo
        '
        Me.lblIUNo.AutoSize = True
        Me.lblIUNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIUNo.Location = New System.Drawing.Point(12, 406)
        Me.lblIUNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIUNo.Name = "lblIUNo"
        Me.lblIUNo.Size = New System.Drawing.Size(188, 17)
        Me.lblIUNo.TabIndex = 20
        Me.lblIUNo.Text = "Numar unitati individuale"
        '
        'txtTaxValue
        '
        Me.txtTaxValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxValue.ContextMenuStrip = Me.ContextMenuStrip1
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtTaxValue, "Constructie")
        Me.txtTaxValue.Location = New System.Drawing.Point(212, 434)
        Me.txtTaxValue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTaxValue.MaxLength = 15
        Me.txtTaxValue.Name = "txtTaxValue"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtTaxValue, True)
        Me.txtTaxValue.Size = New System.Drawing.Size(276, 22)
        Me.txtTaxValue.TabIndex = 12
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'lblTaxValue
        '
        Me.lblTaxValue.AutoSize = True
        Me.lblTaxValue.Location = New System.Drawing.Point(12, 438)
        Me.lblTaxValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTaxValue.Name = "lblTaxValue"
        Me.lblTaxValue.Size = New System.Drawing.Size(126, 17)
        Me.lblTaxValue.TabIndex = 22
        Me.lblTaxValue.Text = "Valoare impozitare"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtNotes, "Constructie")
        Me.txtNotes.Location = New System.Drawing.Point(8, 17)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNotes.MaxLength = 4000
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProviderBuilding.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(477, 89)
        Me.txtNotes.TabIndex = 0
        '
        'grpAddress
        '
        Me.grpAddress.Controls.Add(Me.cmdBuildAddress)
        Me.grpAddress.Controls.Add(Me.txtAddress)
        Me.grpAddress.Location = New System.Drawing.Point(15, 466)
        Me.grpAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpAddress.Size = New System.Drawing.Size(495, 160)
        Me.grpAddress.TabIndex = 13
        Me.grpAddress.TabStop = False
        Me.grpAddress.Text = "Adresa"
        '
        'cmdBuildAddress
        '
        Me.cmdBuildAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBuildAddress.Image = CType(resources.GetObject("cmdBuildAddress.Image"), System.Drawing.Image)
        Me.cmdBuildAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBuildAddress.Location = New System.Drawing.Point(280, 123)
        Me.cmdBuildAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdBuildAddress.Name = "cmdBuildAddress"
        Me.cmdBuildAddress.Size = New System.Drawing.Size(207, 32)
        Me.cmdBuildAddress.TabIndex = 1
        Me.cmdBuildAddress.Text = "Adauga/Modifica adresa"
        Me.cmdBuildAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBuildAddress.UseVisualStyleBackColor = True
        '
        'txtAddress
        '
        Me.txtAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtAddress.Location = New System.Drawing.Point(3, 20)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(483, 95)
        Me.txtAddress.TabIndex = 0
        '
        'grpNotes
        '
        Me.grpNotes.Controls.Add(Me.txtNotes)
        Me.grpNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNotes.Location = New System.Drawing.Point(15, 625)
        Me.grpNotes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpNotes.Size = New System.Drawing.Size(495, 114)
        Me.grpNotes.TabIndex = 14
        Me.grpNotes.TabStop = False
        Me.grpNotes.Text = "Mentiuni/Descriere constructie"
        '
        'chkAreActe
        '
        Me.chkAreActe.AutoSize = True
        Me.chkAreActe.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAreActe.Checked = True
        Me.chkAreActe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HelpProviderBuilding.SetHelpKeyword(Me.chkAreActe, "Constructie")
        Me.chkAreActe.Location = New System.Drawing.Point(11, 212)
        Me.chkAreActe.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkAreActe.Name = "chkAreActe"
        Me.HelpProviderBuilding.SetShowHelp(Me.chkAreActe, True)
        Me.chkAreActe.Size = New System.Drawing.Size(215, 21)
        Me.chkAreActe.TabIndex = 5
        Me.chkAreActe.Text = "Are acte                                 "
        Me.chkAreActe.UseVisualStyleBackColor = True
        '
        'txtSupActe
        '
        Me.txtSupActe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtSupActe, "Constructie")
        Me.txtSupActe.Location = New System.Drawing.Point(212, 273)
        Me.txtSupActe.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSupActe.MaxLength = 20
        Me.txtSupActe.Name = "txtSupActe"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtSupActe, True)
        Me.txtSupActe.Size = New System.Drawing.Size(276, 22)
        Me.txtSupActe.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 277)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 17)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Suprafata din acte"
        '
        'txtTopoNo
        '
        Me.txtTopoNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBuilding.SetHelpKeyword(Me.txtTopoNo, "Constructie")
        Me.txtTopoNo.Location = New System.Drawing.Point(212, 180)
        Me.txtTopoNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTopoNo.MaxLength = 200
        Me.txtTopoNo.Name = "txtTopoNo"
        Me.HelpProviderBuilding.SetShowHelp(Me.txtTopoNo, True)
        Me.txtTopoNo.Size = New System.Drawing.Size(276, 22)
        Me.txtTopoNo.TabIndex = 4
        '
        'lblTopoNo
        '
        Me.lblTopoNo.AutoSize = True
        Me.lblTopoNo.Location = New System.Drawing.Point(12, 183)
        Me.lblTopoNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTopoNo.Name = "lblTopoNo"
        Me.lblTopoNo.Size = New System.Drawing.Size(95, 17)
        Me.lblTopoNo.TabIndex = 35
        Me.lblTopoNo.Text = "Nr Topografic"
        '
        'pnlCommands
        '
        Me.pnlCommands.Controls.Add(Me.Label17)
        Me.pnlCommands.Controls.Add(Me.cmdCancel)
        Me.pnlCommands.Controls.Add(Me.cmdOk)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 752)
        Me.pnlCommands.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(533, 57)
        Me.pnlCommands.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 30)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(233, 17)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Campurile ingrosate sunt obligatorii!"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(417, 11)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 32)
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
        Me.cmdOk.Location = New System.Drawing.Point(305, 11)
        Me.cmdOk.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(104, 32)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "&Salveaza"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'txtPAPERCADNO
        '
        Me.txtPAPERCADNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPAPERCADNO.Location = New System.Drawing.Point(212, 148)
        Me.txtPAPERCADNO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPAPERCADNO.MaxLength = 200
        Me.txtPAPERCADNO.Name = "txtPAPERCADNO"
        Me.txtPAPERCADNO.Size = New System.Drawing.Size(276, 22)
        Me.txtPAPERCADNO.TabIndex = 3
        '
        'lblPAPERCADNO
        '
        Me.lblPAPERCADNO.AutoSize = True
        Me.lblPAPERCADNO.Location = New System.Drawing.Point(12, 151)
        Me.lblPAPERCADNO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPAPERCADNO.Name = "lblPAPERCADNO"
        Me.lblPAPERCADNO.Size = New System.Drawing.Size(98, 17)
        Me.lblPAPERCADNO.TabIndex = 59
        Me.lblPAPERCADNO.Text = "Nr. CAD Vechi"
        '
        'txtE2IDENTIFIER
        '
        Me.txtE2IDENTIFIER.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtE2IDENTIFIER.Location = New System.Drawing.Point(212, 84)
        Me.txtE2IDENTIFIER.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtE2IDENTIFIER.Name = "txtE2IDENTIFIER"
        Me.txtE2IDENTIFIER.ReadOnly = True
        Me.txtE2IDENTIFIER.Size = New System.Drawing.Size(276, 22)
        Me.txtE2IDENTIFIER.TabIndex = 1
        '
        'lblE2IDENTIFIER
        '
        Me.lblE2IDENTIFIER.AutoSize = True
        Me.lblE2IDENTIFIER.Location = New System.Drawing.Point(11, 87)
        Me.lblE2IDENTIFIER.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE2IDENTIFIER.Name = "lblE2IDENTIFIER"
        Me.lblE2IDENTIFIER.Size = New System.Drawing.Size(109, 17)
        Me.lblE2IDENTIFIER.TabIndex = 58
        Me.lblE2IDENTIFIER.Text = "Ident. Electronic"
        '
        'txtPAPERLBNO
        '
        Me.txtPAPERLBNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPAPERLBNO.Location = New System.Drawing.Point(212, 116)
        Me.txtPAPERLBNO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPAPERLBNO.MaxLength = 200
        Me.txtPAPERLBNO.Name = "txtPAPERLBNO"
        Me.txtPAPERLBNO.Size = New System.Drawing.Size(276, 22)
        Me.txtPAPERLBNO.TabIndex = 2
        '
        'lblPAPERLBNO
        '
        Me.lblPAPERLBNO.AutoSize = True
        Me.lblPAPERLBNO.Location = New System.Drawing.Point(11, 119)
        Me.lblPAPERLBNO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPAPERLBNO.Name = "lblPAPERLBNO"
        Me.lblPAPERLBNO.Size = New System.Drawing.Size(92, 17)
        Me.lblPAPERLBNO.TabIndex = 57
        Me.lblPAPERLBNO.Text = "Nr. CF Veche"
        '
        'txtCadgenNo
        '
        Me.txtCadgenNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCadgenNo.Location = New System.Drawing.Point(212, 23)
        Me.txtCadgenNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCadgenNo.Name = "txtCadgenNo"
        Me.txtCadgenNo.ReadOnly = True
        Me.txtCadgenNo.Size = New System.Drawing.Size(276, 22)
        Me.txtCadgenNo.TabIndex = 60
        Me.txtCadgenNo.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 17)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "ID Cadastru Sistematic"
        '
        'frmConstructie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 809)
        Me.Controls.Add(Me.txtCadgenNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPAPERCADNO)
        Me.Controls.Add(Me.lblPAPERCADNO)
        Me.Controls.Add(Me.txtE2IDENTIFIER)
        Me.Controls.Add(Me.lblE2IDENTIFIER)
        Me.Controls.Add(Me.txtPAPERLBNO)
        Me.Controls.Add(Me.lblPAPERLBNO)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.txtTopoNo)
        Me.Controls.Add(Me.lblTopoNo)
        Me.Controls.Add(Me.txtSupActe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkAreActe)
        Me.Controls.Add(Me.grpNotes)
        Me.Controls.Add(Me.grpAddress)
        Me.Controls.Add(Me.txtTaxValue)
        Me.Controls.Add(Me.lblTaxValue)
        Me.Controls.Add(Me.txtIUNo)
        Me.Controls.Add(Me.lblIUNo)
        Me.Controls.Add(Me.txtLevelsNo)
        Me.Controls.Add(Me.lblLevelsNo)
        Me.Controls.Add(Me.cmbDestCode)
        Me.Controls.Add(Me.lblDestCode)
        Me.Controls.Add(Me.txtTotalArea)
        Me.Controls.Add(Me.lblTotalArea)
        Me.Controls.Add(Me.txtMeasuredArea)
        Me.Controls.Add(Me.lblMeasuredArea)
        Me.Controls.Add(Me.txtBuildNo)
        Me.Controls.Add(Me.lblBuildNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConstructie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introducere/editare constructii"
        Me.grpAddress.ResumeLayout(False)
        Me.grpAddress.PerformLayout()
        Me.grpNotes.ResumeLayout(False)
        Me.grpNotes.PerformLayout()
        Me.pnlCommands.ResumeLayout(False)
        Me.pnlCommands.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBuildNo As System.Windows.Forms.TextBox
    Friend WithEvents lblBuildNo As System.Windows.Forms.Label
    Friend WithEvents txtMeasuredArea As System.Windows.Forms.TextBox
    Friend WithEvents lblMeasuredArea As System.Windows.Forms.Label
    Friend WithEvents txtTotalArea As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalArea As System.Windows.Forms.Label
    Friend WithEvents lblDestCode As System.Windows.Forms.Label
    Friend WithEvents cmbDestCode As System.Windows.Forms.ComboBox
    Friend WithEvents txtLevelsNo As System.Windows.Forms.TextBox
    Friend WithEvents lblLevelsNo As System.Windows.Forms.Label
    Friend WithEvents txtIUNo As System.Windows.Forms.TextBox
    Friend WithEvents lblIUNo As System.Windows.Forms.Label
    Friend WithEvents txtTaxValue As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxValue As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents grpAddress As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBuildAddress As System.Windows.Forms.Button
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents grpNotes As System.Windows.Forms.GroupBox
    Friend WithEvents chkAreActe As System.Windows.Forms.CheckBox
    Friend WithEvents txtSupActe As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTopoNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTopoNo As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents HelpProviderBuilding As System.Windows.Forms.HelpProvider
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtPAPERCADNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPAPERCADNO As System.Windows.Forms.Label
    Friend WithEvents txtE2IDENTIFIER As System.Windows.Forms.TextBox
    Friend WithEvents lblE2IDENTIFIER As System.Windows.Forms.Label
    Friend WithEvents txtPAPERLBNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPAPERLBNO As System.Windows.Forms.Label
    Friend WithEvents txtCadgenNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
