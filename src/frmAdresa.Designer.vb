<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdresa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdresa))
        Me.cmbCounty = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbUAT = New System.Windows.Forms.ComboBox
        Me.chkIntravilan = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbLocality = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbSubunitType = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbStreetType = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSubUnitName = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPostalNumber = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBlock = New System.Windows.Forms.TextBox
        Me.txtEntry = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtApNumber = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtFloor = New System.Windows.Forms.TextBox
        Me.txtStreetName = New System.Windows.Forms.TextBox
        Me.txtTronson = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtCodPostal = New System.Windows.Forms.TextBox
        Me.ChkBinafara = New System.Windows.Forms.CheckBox
        Me.pnlCommands = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.HelpProviderAddress = New System.Windows.Forms.HelpProvider
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlCommands.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbCounty
        '
        Me.cmbCounty.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCounty.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCounty.FormattingEnabled = True
        Me.HelpProviderAddress.SetHelpKeyword(Me.cmbCounty, "AdresaJudet")
        Me.HelpProviderAddress.SetHelpNavigator(Me.cmbCounty, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProviderAddress.SetHelpString(Me.cmbCounty, "Specificati judetul aferent adresei imobilului/proprietarului.")
        Me.cmbCounty.Location = New System.Drawing.Point(12, 59)
        Me.cmbCounty.Name = "cmbCounty"
        Me.HelpProviderAddress.SetShowHelp(Me.cmbCounty, True)
        Me.cmbCounty.Size = New System.Drawing.Size(180, 21)
        Me.cmbCounty.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Judet"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Comuna/Oras/Municipiu"
        '
        'cmbUAT
        '
        Me.cmbUAT.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbUAT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUAT.FormattingEnabled = True
        Me.HelpProviderAddress.SetHelpKeyword(Me.cmbUAT, "AdresaUAT")
        Me.HelpProviderAddress.SetHelpString(Me.cmbUAT, "Specificati comuna/orasul/municipiul aferent adresei imobilului/proprietarului.")
        Me.cmbUAT.Location = New System.Drawing.Point(12, 104)
        Me.cmbUAT.Name = "cmbUAT"
        Me.HelpProviderAddress.SetShowHelp(Me.cmbUAT, True)
        Me.cmbUAT.Size = New System.Drawing.Size(180, 21)
        Me.cmbUAT.TabIndex = 1
        '
        'chkIntravilan
        '
        Me.chkIntravilan.AutoSize = True
        Me.chkIntravilan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderAddress.SetHelpKeyword(Me.chkIntravilan, "AdresaIntravilan")
        Me.HelpProviderAddress.SetHelpString(Me.chkIntravilan, "Specificati daca adresa imobilului/proprietarului se afla in intravilan")
        Me.chkIntravilan.Location = New System.Drawing.Point(12, 131)
        Me.chkIntravilan.Name = "chkIntravilan"
        Me.HelpProviderAddress.SetShowHelp(Me.chkIntravilan, True)
        Me.chkIntravilan.Size = New System.Drawing.Size(79, 17)
        Me.chkIntravilan.TabIndex = 2
        Me.chkIntravilan.Text = "Intravilan"
        Me.chkIntravilan.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Localitate"
        '
        'cmbLocality
        '
        Me.cmbLocality.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbLocality.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbLocality.Enabled = False
        Me.cmbLocality.FormattingEnabled = True
        Me.HelpProviderAddress.SetHelpString(Me.cmbLocality, "Specificati localitatea aferent adresei imobilului/proprietarului.")
        Me.cmbLocality.Location = New System.Drawing.Point(12, 172)
        Me.cmbLocality.Name = "cmbLocality"
        Me.HelpProviderAddress.SetShowHelp(Me.cmbLocality, True)
        Me.cmbLocality.Size = New System.Drawing.Size(180, 21)
        Me.cmbLocality.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tip Subunitate Administrativa"
        '
        'cmbSubunitType
        '
        Me.cmbSubunitType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSubunitType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSubunitType.Enabled = False
        Me.cmbSubunitType.FormattingEnabled = True
        Me.HelpProviderAddress.SetHelpString(Me.cmbSubunitType, "Specificati tipul subunitatii administrative a adresei imobilului/proprietarului.")
        Me.cmbSubunitType.Location = New System.Drawing.Point(12, 218)
        Me.cmbSubunitType.Name = "cmbSubunitType"
        Me.HelpProviderAddress.SetShowHelp(Me.cmbSubunitType, True)
        Me.cmbSubunitType.Size = New System.Drawing.Size(180, 21)
        Me.cmbSubunitType.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 242)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Denumire Subunitate Administrativa"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 282)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Descriere suplimentara"
        '
        'txtNotes
        '
        Me.HelpProviderAddress.SetHelpString(Me.txtNotes, "Specificati o descriere suplimentara a adresei imobilului/proprietarului daca aces" & _
                        "ta exista.")
        Me.txtNotes.Location = New System.Drawing.Point(12, 298)
        Me.txtNotes.MaxLength = 4000
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProviderAddress.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(383, 87)
        Me.txtNotes.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(224, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Tip Artera"
        '
        'cmbStreetType
        '
        Me.cmbStreetType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbStreetType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbStreetType.Enabled = False
        Me.cmbStreetType.FormattingEnabled = True
        Me.HelpProviderAddress.SetHelpString(Me.cmbStreetType, "Specificati tipul arterei aferent adresei imobilului/proprietarului.")
        Me.cmbStreetType.Location = New System.Drawing.Point(223, 59)
        Me.cmbStreetType.Name = "cmbStreetType"
        Me.HelpProviderAddress.SetShowHelp(Me.cmbStreetType, True)
        Me.cmbStreetType.Size = New System.Drawing.Size(172, 21)
        Me.cmbStreetType.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(224, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Denumire artera"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(224, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 13)
        Me.Label9.TabIndex = 17
        '
        'txtSubUnitName
        '
        Me.txtSubUnitName.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtSubUnitName, "Specificati denumirea subunitatii admiinstrative aferente adresei imobilului/prop" & _
                        "rietarului.")
        Me.txtSubUnitName.Location = New System.Drawing.Point(12, 259)
        Me.txtSubUnitName.MaxLength = 50
        Me.txtSubUnitName.Name = "txtSubUnitName"
        Me.HelpProviderAddress.SetShowHelp(Me.txtSubUnitName, True)
        Me.txtSubUnitName.Size = New System.Drawing.Size(180, 20)
        Me.txtSubUnitName.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(220, 131)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Nr. postal"
        '
        'txtPostalNumber
        '
        Me.txtPostalNumber.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtPostalNumber, "Specificati numarul postal aferent adresei imobilului/proprietarului.")
        Me.txtPostalNumber.Location = New System.Drawing.Point(281, 128)
        Me.txtPostalNumber.MaxLength = 50
        Me.txtPostalNumber.Name = "txtPostalNumber"
        Me.HelpProviderAddress.SetShowHelp(Me.txtPostalNumber, True)
        Me.txtPostalNumber.Size = New System.Drawing.Size(114, 20)
        Me.txtPostalNumber.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(224, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Bloc"
        '
        'txtBlock
        '
        Me.txtBlock.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtBlock, "Specificati numarul bloc aferent adresei imobilului/proprietarului.")
        Me.txtBlock.Location = New System.Drawing.Point(223, 218)
        Me.txtBlock.MaxLength = 50
        Me.txtBlock.Name = "txtBlock"
        Me.HelpProviderAddress.SetShowHelp(Me.txtBlock, True)
        Me.txtBlock.Size = New System.Drawing.Size(83, 20)
        Me.txtBlock.TabIndex = 11
        '
        'txtEntry
        '
        Me.txtEntry.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtEntry, "Specificati scara aferenta adresei imobilului/proprietarului.")
        Me.txtEntry.Location = New System.Drawing.Point(312, 218)
        Me.txtEntry.MaxLength = 50
        Me.txtEntry.Name = "txtEntry"
        Me.HelpProviderAddress.SetShowHelp(Me.txtEntry, True)
        Me.txtEntry.Size = New System.Drawing.Size(83, 20)
        Me.txtEntry.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(315, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Scara"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(315, 242)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Apartament"
        '
        'txtApNumber
        '
        Me.txtApNumber.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtApNumber, "Specificati numarul apartamentului aferent adresei imobilului/proprietarului.")
        Me.txtApNumber.Location = New System.Drawing.Point(312, 259)
        Me.txtApNumber.MaxLength = 50
        Me.txtApNumber.Name = "txtApNumber"
        Me.HelpProviderAddress.SetShowHelp(Me.txtApNumber, True)
        Me.txtApNumber.Size = New System.Drawing.Size(83, 20)
        Me.txtApNumber.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(226, 242)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Etaj"
        '
        'txtFloor
        '
        Me.txtFloor.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtFloor, "Specificati numarul etajului aferent adresei imobilului/proprietarului.")
        Me.txtFloor.Location = New System.Drawing.Point(222, 258)
        Me.txtFloor.MaxLength = 50
        Me.txtFloor.Name = "txtFloor"
        Me.HelpProviderAddress.SetShowHelp(Me.txtFloor, True)
        Me.txtFloor.Size = New System.Drawing.Size(84, 20)
        Me.txtFloor.TabIndex = 13
        '
        'txtStreetName
        '
        Me.txtStreetName.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtStreetName, "Specificati denumirea arterei aferente adresei imobilului/proprietarului.")
        Me.txtStreetName.Location = New System.Drawing.Point(222, 104)
        Me.txtStreetName.MaxLength = 50
        Me.txtStreetName.Name = "txtStreetName"
        Me.HelpProviderAddress.SetShowHelp(Me.txtStreetName, True)
        Me.txtStreetName.Size = New System.Drawing.Size(173, 20)
        Me.txtStreetName.TabIndex = 7
        '
        'txtTronson
        '
        Me.txtTronson.Enabled = False
        Me.HelpProviderAddress.SetHelpString(Me.txtTronson, "Specificati tronsonul aferent adresei imobilului/proprietarului.")
        Me.txtTronson.Location = New System.Drawing.Point(312, 172)
        Me.txtTronson.MaxLength = 100
        Me.txtTronson.Name = "txtTronson"
        Me.HelpProviderAddress.SetShowHelp(Me.txtTronson, True)
        Me.txtTronson.Size = New System.Drawing.Size(83, 20)
        Me.txtTronson.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(315, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Tronson"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(221, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Cod Postal"
        '
        'txtCodPostal
        '
        Me.HelpProviderAddress.SetHelpString(Me.txtCodPostal, "Specificati codul postal aferent adresei imobilului/proprietarului.")
        Me.txtCodPostal.Location = New System.Drawing.Point(223, 172)
        Me.txtCodPostal.MaxLength = 50
        Me.txtCodPostal.Name = "txtCodPostal"
        Me.HelpProviderAddress.SetShowHelp(Me.txtCodPostal, True)
        Me.txtCodPostal.Size = New System.Drawing.Size(83, 20)
        Me.txtCodPostal.TabIndex = 9
        '
        'ChkBinafara
        '
        Me.ChkBinafara.AutoSize = True
        Me.ChkBinafara.Location = New System.Drawing.Point(15, 12)
        Me.ChkBinafara.Name = "ChkBinafara"
        Me.ChkBinafara.Size = New System.Drawing.Size(167, 17)
        Me.ChkBinafara.TabIndex = 16
        Me.ChkBinafara.Text = "Adresa este in afara Romaniei"
        Me.ChkBinafara.UseVisualStyleBackColor = True
        '
        'pnlCommands
        '
        Me.pnlCommands.Controls.Add(Me.Label17)
        Me.pnlCommands.Controls.Add(Me.cmdCancel)
        Me.pnlCommands.Controls.Add(Me.cmdOk)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 391)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(419, 46)
        Me.pnlCommands.TabIndex = 17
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
        Me.cmdCancel.Location = New System.Drawing.Point(332, 9)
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
        Me.cmdOk.Location = New System.Drawing.Point(248, 9)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "&Salveaza"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmAdresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 437)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.ChkBinafara)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtCodPostal)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTronson)
        Me.Controls.Add(Me.txtStreetName)
        Me.Controls.Add(Me.txtFloor)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtApNumber)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtEntry)
        Me.Controls.Add(Me.txtBlock)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPostalNumber)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtSubUnitName)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbStreetType)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbSubunitType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbLocality)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkIntravilan)
        Me.Controls.Add(Me.cmbUAT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbCounty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adresa"
        Me.pnlCommands.ResumeLayout(False)
        Me.pnlCommands.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCounty As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbUAT As System.Windows.Forms.ComboBox
    Friend WithEvents chkIntravilan As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbLocality As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSubunitType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbStreetType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSubUnitName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPostalNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBlock As System.Windows.Forms.TextBox
    Friend WithEvents txtEntry As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtApNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents txtStreetName As System.Windows.Forms.TextBox
    Friend WithEvents txtTronson As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCodPostal As System.Windows.Forms.TextBox
    Friend WithEvents ChkBinafara As System.Windows.Forms.CheckBox
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents HelpProviderAddress As System.Windows.Forms.HelpProvider

    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
End Class
