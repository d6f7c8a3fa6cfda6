<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApartament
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApartament))
        Me.txtSection = New System.Windows.Forms.TextBox()
        Me.lblSection = New System.Windows.Forms.Label()
        Me.txtEntry = New System.Windows.Forms.TextBox()
        Me.lblEntry = New System.Windows.Forms.Label()
        Me.txtApNo = New System.Windows.Forms.TextBox()
        Me.lblApNo = New System.Windows.Forms.Label()
        Me.lblLandIndivisionArea = New System.Windows.Forms.Label()
        Me.lblCommonPartsArea = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.grpNotes = New System.Windows.Forms.GroupBox()
        Me.txtFloor = New System.Windows.Forms.TextBox()
        Me.lblFloor = New System.Windows.Forms.Label()
        Me.txtSupMasurataSol = New System.Windows.Forms.TextBox()
        Me.txtSupUtila = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLandIndivision = New System.Windows.Forms.Label()
        Me.cboCotaPartiComune = New System.Windows.Forms.ComboBox()
        Me.txtCotaPartiComune = New System.Windows.Forms.MaskedTextBox()
        Me.txtCotaTerenIndiviza = New System.Windows.Forms.MaskedTextBox()
        Me.txtTopoNo = New System.Windows.Forms.TextBox()
        Me.lblTopoNo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlCommands = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProviderApartament = New System.Windows.Forms.HelpProvider()
        Me.txtPAPERCADNO = New System.Windows.Forms.TextBox()
        Me.txtPAPERLBNO = New System.Windows.Forms.TextBox()
        Me.txtRoomNo = New System.Windows.Forms.TextBox()
        Me.lblPAPERCADNO = New System.Windows.Forms.Label()
        Me.txtE2IDENTIFIER = New System.Windows.Forms.TextBox()
        Me.lblE2IDENTIFIER = New System.Windows.Forms.Label()
        Me.lblPAPERLBNO = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCadgenNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpNotes.SuspendLayout()
        Me.pnlCommands.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSection
        '
        Me.txtSection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtSection, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtSection, "Tronson bloc")
        Me.txtSection.Location = New System.Drawing.Point(208, 180)
        Me.txtSection.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSection.MaxLength = 10
        Me.txtSection.Name = "txtSection"
        Me.HelpProviderApartament.SetShowHelp(Me.txtSection, True)
        Me.txtSection.Size = New System.Drawing.Size(227, 22)
        Me.txtSection.TabIndex = 4
        '
        'lblSection
        '
        Me.lblSection.AutoSize = True
        Me.lblSection.Location = New System.Drawing.Point(8, 183)
        Me.lblSection.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSection.Name = "lblSection"
        Me.lblSection.Size = New System.Drawing.Size(61, 17)
        Me.lblSection.TabIndex = 11
        Me.lblSection.Text = "Tronson"
        '
        'txtEntry
        '
        Me.txtEntry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtEntry, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtEntry, "Scara bloc")
        Me.txtEntry.Location = New System.Drawing.Point(208, 212)
        Me.txtEntry.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEntry.MaxLength = 10
        Me.txtEntry.Name = "txtEntry"
        Me.HelpProviderApartament.SetShowHelp(Me.txtEntry, True)
        Me.txtEntry.Size = New System.Drawing.Size(227, 22)
        Me.txtEntry.TabIndex = 5
        '
        'lblEntry
        '
        Me.lblEntry.AutoSize = True
        Me.lblEntry.Location = New System.Drawing.Point(8, 215)
        Me.lblEntry.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEntry.Name = "lblEntry"
        Me.lblEntry.Size = New System.Drawing.Size(45, 17)
        Me.lblEntry.TabIndex = 13
        Me.lblEntry.Text = "Scara"
        '
        'txtApNo
        '
        Me.txtApNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtApNo, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtApNo, "Numar apartament")
        Me.txtApNo.Location = New System.Drawing.Point(208, 274)
        Me.txtApNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtApNo.MaxLength = 10
        Me.txtApNo.Name = "txtApNo"
        Me.HelpProviderApartament.SetShowHelp(Me.txtApNo, True)
        Me.txtApNo.Size = New System.Drawing.Size(227, 22)
        Me.txtApNo.TabIndex = 7
        '
        'lblApNo
        '
        Me.lblApNo.AutoSize = True
        Me.lblApNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApNo.Location = New System.Drawing.Point(8, 278)
        Me.lblApNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblApNo.Name = "lblApNo"
        Me.lblApNo.Size = New System.Drawing.Size(117, 17)
        Me.lblApNo.TabIndex = 18
        Me.lblApNo.Text = "Nr. apartament"
        '
        'lblLandIndivisionArea
        '
        Me.lblLandIndivisionArea.AutoSize = True
        Me.lblLandIndivisionArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLandIndivisionArea.Location = New System.Drawing.Point(8, 310)
        Me.lblLandIndivisionArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLandIndivisionArea.Name = "lblLandIndivisionArea"
        Me.lblLandIndivisionArea.Size = New System.Drawing.Size(136, 17)
        Me.lblLandIndivisionArea.TabIndex = 20
        Me.lblLandIndivisionArea.Text = "Suprafata construita"
        '
        'lblCommonPartsArea
        '
        Me.lblCommonPartsArea.AutoSize = True
        Me.lblCommonPartsArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommonPartsArea.Location = New System.Drawing.Point(8, 374)
        Me.lblCommonPartsArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCommonPartsArea.Name = "lblCommonPartsArea"
        Me.lblCommonPartsArea.Size = New System.Drawing.Size(115, 17)
        Me.lblCommonPartsArea.TabIndex = 22
        Me.lblCommonPartsArea.Text = "Suprafata utila"
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtNotes, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtNotes, "Mentiuni/Descriere unitate individuala")
        Me.txtNotes.Location = New System.Drawing.Point(3, 17)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProviderApartament.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(440, 89)
        Me.txtNotes.TabIndex = 0
        '
        'grpNotes
        '
        Me.grpNotes.Controls.Add(Me.txtNotes)
        Me.grpNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNotes.Location = New System.Drawing.Point(11, 500)
        Me.grpNotes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpNotes.Size = New System.Drawing.Size(456, 114)
        Me.grpNotes.TabIndex = 11
        Me.grpNotes.TabStop = False
        Me.grpNotes.Text = "Mentiuni/Descriere unitate individuala"
        '
        'txtFloor
        '
        Me.txtFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtFloor, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtFloor, "Scara etaj")
        Me.txtFloor.Location = New System.Drawing.Point(208, 244)
        Me.txtFloor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFloor.Name = "txtFloor"
        Me.HelpProviderApartament.SetShowHelp(Me.txtFloor, True)
        Me.txtFloor.Size = New System.Drawing.Size(227, 22)
        Me.txtFloor.TabIndex = 6
        '
        'lblFloor
        '
        Me.lblFloor.AutoSize = True
        Me.lblFloor.Location = New System.Drawing.Point(8, 247)
        Me.lblFloor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(32, 17)
        Me.lblFloor.TabIndex = 32
        Me.lblFloor.Text = "Etaj"
        '
        'txtSupMasurataSol
        '
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtSupMasurataSol, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtSupMasurataSol, "suprafata construita")
        Me.txtSupMasurataSol.Location = New System.Drawing.Point(208, 306)
        Me.txtSupMasurataSol.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSupMasurataSol.Name = "txtSupMasurataSol"
        Me.HelpProviderApartament.SetShowHelp(Me.txtSupMasurataSol, True)
        Me.txtSupMasurataSol.Size = New System.Drawing.Size(227, 22)
        Me.txtSupMasurataSol.TabIndex = 8
        '
        'txtSupUtila
        '
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtSupUtila, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtSupUtila, "Suprafata utila")
        Me.txtSupUtila.Location = New System.Drawing.Point(208, 370)
        Me.txtSupUtila.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSupUtila.Name = "txtSupUtila"
        Me.HelpProviderApartament.SetShowHelp(Me.txtSupUtila, True)
        Me.txtSupUtila.Size = New System.Drawing.Size(227, 22)
        Me.txtSupUtila.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 439)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 17)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Cota parti comune"
        '
        'lblLandIndivision
        '
        Me.lblLandIndivision.AutoSize = True
        Me.lblLandIndivision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLandIndivision.Location = New System.Drawing.Point(8, 469)
        Me.lblLandIndivision.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLandIndivision.Name = "lblLandIndivision"
        Me.lblLandIndivision.Size = New System.Drawing.Size(144, 17)
        Me.lblLandIndivision.TabIndex = 36
        Me.lblLandIndivision.Text = "Cota teren indiviza"
        '
        'cboCotaPartiComune
        '
        Me.cboCotaPartiComune.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboCotaPartiComune.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCotaPartiComune.FormattingEnabled = True
        Me.HelpProviderApartament.SetHelpKeyword(Me.cboCotaPartiComune, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.cboCotaPartiComune, "Tip cota")
        Me.cboCotaPartiComune.Location = New System.Drawing.Point(208, 402)
        Me.cboCotaPartiComune.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboCotaPartiComune.Name = "cboCotaPartiComune"
        Me.HelpProviderApartament.SetShowHelp(Me.cboCotaPartiComune, True)
        Me.cboCotaPartiComune.Size = New System.Drawing.Size(227, 24)
        Me.cboCotaPartiComune.TabIndex = 11
        '
        'txtCotaPartiComune
        '
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtCotaPartiComune, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtCotaPartiComune, "Cota parti comune")
        Me.txtCotaPartiComune.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtCotaPartiComune.Location = New System.Drawing.Point(208, 436)
        Me.txtCotaPartiComune.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCotaPartiComune.Name = "txtCotaPartiComune"
        Me.txtCotaPartiComune.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProviderApartament.SetShowHelp(Me.txtCotaPartiComune, True)
        Me.txtCotaPartiComune.Size = New System.Drawing.Size(227, 22)
        Me.txtCotaPartiComune.TabIndex = 12
        '
        'txtCotaTerenIndiviza
        '
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtCotaTerenIndiviza, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtCotaTerenIndiviza, "Cota teren indiviza")
        Me.txtCotaTerenIndiviza.Location = New System.Drawing.Point(208, 465)
        Me.txtCotaTerenIndiviza.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCotaTerenIndiviza.Name = "txtCotaTerenIndiviza"
        Me.txtCotaTerenIndiviza.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProviderApartament.SetShowHelp(Me.txtCotaTerenIndiviza, True)
        Me.txtCotaTerenIndiviza.Size = New System.Drawing.Size(227, 22)
        Me.txtCotaTerenIndiviza.TabIndex = 13
        '
        'txtTopoNo
        '
        Me.txtTopoNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtTopoNo, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtTopoNo, "Numar topografic vechi")
        Me.txtTopoNo.Location = New System.Drawing.Point(208, 148)
        Me.txtTopoNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtTopoNo.MaxLength = 10
        Me.txtTopoNo.Name = "txtTopoNo"
        Me.HelpProviderApartament.SetShowHelp(Me.txtTopoNo, True)
        Me.txtTopoNo.Size = New System.Drawing.Size(227, 22)
        Me.txtTopoNo.TabIndex = 3
        '
        'lblTopoNo
        '
        Me.lblTopoNo.AutoSize = True
        Me.lblTopoNo.Location = New System.Drawing.Point(8, 151)
        Me.lblTopoNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTopoNo.Name = "lblTopoNo"
        Me.lblTopoNo.Size = New System.Drawing.Size(99, 17)
        Me.lblTopoNo.TabIndex = 45
        Me.lblTopoNo.Text = "Nr. Topografic"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 406)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 17)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Tip Cota"
        '
        'pnlCommands
        '
        Me.pnlCommands.Controls.Add(Me.Label17)
        Me.pnlCommands.Controls.Add(Me.cmdCancel)
        Me.pnlCommands.Controls.Add(Me.cmdOk)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 632)
        Me.pnlCommands.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(488, 68)
        Me.pnlCommands.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1, 9)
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
        Me.cmdCancel.Location = New System.Drawing.Point(372, 22)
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
        Me.cmdOk.Location = New System.Drawing.Point(260, 22)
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
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtPAPERCADNO, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtPAPERCADNO, "Numar cadastral vechi")
        Me.txtPAPERCADNO.Location = New System.Drawing.Point(208, 116)
        Me.txtPAPERCADNO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPAPERCADNO.MaxLength = 200
        Me.txtPAPERCADNO.Name = "txtPAPERCADNO"
        Me.HelpProviderApartament.SetShowHelp(Me.txtPAPERCADNO, True)
        Me.txtPAPERCADNO.Size = New System.Drawing.Size(227, 22)
        Me.txtPAPERCADNO.TabIndex = 2
        '
        'txtPAPERLBNO
        '
        Me.txtPAPERLBNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtPAPERLBNO, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtPAPERLBNO, "Numar carte funciara veche")
        Me.txtPAPERLBNO.Location = New System.Drawing.Point(208, 84)
        Me.txtPAPERLBNO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPAPERLBNO.MaxLength = 200
        Me.txtPAPERLBNO.Name = "txtPAPERLBNO"
        Me.HelpProviderApartament.SetShowHelp(Me.txtPAPERLBNO, True)
        Me.txtPAPERLBNO.Size = New System.Drawing.Size(227, 22)
        Me.txtPAPERLBNO.TabIndex = 1
        '
        'txtRoomNo
        '
        Me.HelpProviderApartament.SetHelpKeyword(Me.txtRoomNo, "unitate individuala")
        Me.HelpProviderApartament.SetHelpString(Me.txtRoomNo, "Numar camere")
        Me.txtRoomNo.Location = New System.Drawing.Point(208, 338)
        Me.txtRoomNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRoomNo.Name = "txtRoomNo"
        Me.HelpProviderApartament.SetShowHelp(Me.txtRoomNo, True)
        Me.txtRoomNo.Size = New System.Drawing.Size(227, 22)
        Me.txtRoomNo.TabIndex = 9
        '
        'lblPAPERCADNO
        '
        Me.lblPAPERCADNO.AutoSize = True
        Me.lblPAPERCADNO.Location = New System.Drawing.Point(8, 118)
        Me.lblPAPERCADNO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPAPERCADNO.Name = "lblPAPERCADNO"
        Me.lblPAPERCADNO.Size = New System.Drawing.Size(98, 17)
        Me.lblPAPERCADNO.TabIndex = 53
        Me.lblPAPERCADNO.Text = "Nr. CAD Vechi"
        '
        'txtE2IDENTIFIER
        '
        Me.txtE2IDENTIFIER.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtE2IDENTIFIER.Location = New System.Drawing.Point(208, 52)
        Me.txtE2IDENTIFIER.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtE2IDENTIFIER.Name = "txtE2IDENTIFIER"
        Me.txtE2IDENTIFIER.ReadOnly = True
        Me.txtE2IDENTIFIER.Size = New System.Drawing.Size(227, 22)
        Me.txtE2IDENTIFIER.TabIndex = 0
        '
        'lblE2IDENTIFIER
        '
        Me.lblE2IDENTIFIER.AutoSize = True
        Me.lblE2IDENTIFIER.Location = New System.Drawing.Point(8, 54)
        Me.lblE2IDENTIFIER.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE2IDENTIFIER.Name = "lblE2IDENTIFIER"
        Me.lblE2IDENTIFIER.Size = New System.Drawing.Size(109, 17)
        Me.lblE2IDENTIFIER.TabIndex = 52
        Me.lblE2IDENTIFIER.Text = "Ident. Electronic"
        '
        'lblPAPERLBNO
        '
        Me.lblPAPERLBNO.AutoSize = True
        Me.lblPAPERLBNO.Location = New System.Drawing.Point(8, 86)
        Me.lblPAPERLBNO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPAPERLBNO.Name = "lblPAPERLBNO"
        Me.lblPAPERLBNO.Size = New System.Drawing.Size(92, 17)
        Me.lblPAPERLBNO.TabIndex = 50
        Me.lblPAPERLBNO.Text = "Nr. CF Veche"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 342)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 17)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Numar camere"
        '
        'txtCadgenNo
        '
        Me.txtCadgenNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCadgenNo.Location = New System.Drawing.Point(208, 20)
        Me.txtCadgenNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCadgenNo.Name = "txtCadgenNo"
        Me.txtCadgenNo.ReadOnly = True
        Me.txtCadgenNo.Size = New System.Drawing.Size(227, 22)
        Me.txtCadgenNo.TabIndex = 64
        Me.txtCadgenNo.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 17)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "ID Cadastru Sistematic"
        '
        'frmApartament
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 700)
        Me.Controls.Add(Me.txtCadgenNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtRoomNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPAPERCADNO)
        Me.Controls.Add(Me.lblPAPERCADNO)
        Me.Controls.Add(Me.txtE2IDENTIFIER)
        Me.Controls.Add(Me.lblE2IDENTIFIER)
        Me.Controls.Add(Me.txtPAPERLBNO)
        Me.Controls.Add(Me.lblPAPERLBNO)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTopoNo)
        Me.Controls.Add(Me.lblTopoNo)
        Me.Controls.Add(Me.txtCotaTerenIndiviza)
        Me.Controls.Add(Me.txtCotaPartiComune)
        Me.Controls.Add(Me.cboCotaPartiComune)
        Me.Controls.Add(Me.lblLandIndivision)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSupUtila)
        Me.Controls.Add(Me.txtSupMasurataSol)
        Me.Controls.Add(Me.txtFloor)
        Me.Controls.Add(Me.lblFloor)
        Me.Controls.Add(Me.grpNotes)
        Me.Controls.Add(Me.lblCommonPartsArea)
        Me.Controls.Add(Me.lblLandIndivisionArea)
        Me.Controls.Add(Me.txtApNo)
        Me.Controls.Add(Me.lblApNo)
        Me.Controls.Add(Me.txtEntry)
        Me.Controls.Add(Me.lblEntry)
        Me.Controls.Add(Me.txtSection)
        Me.Controls.Add(Me.lblSection)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApartament"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introducere/editare unitati individuale"
        Me.grpNotes.ResumeLayout(False)
        Me.grpNotes.PerformLayout()
        Me.pnlCommands.ResumeLayout(False)
        Me.pnlCommands.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSection As System.Windows.Forms.TextBox
    Friend WithEvents lblSection As System.Windows.Forms.Label
    Friend WithEvents txtEntry As System.Windows.Forms.TextBox
    Friend WithEvents lblEntry As System.Windows.Forms.Label
    Friend WithEvents txtApNo As System.Windows.Forms.TextBox
    Friend WithEvents lblApNo As System.Windows.Forms.Label
    Friend WithEvents lblLandIndivisionArea As System.Windows.Forms.Label
    Friend WithEvents lblCommonPartsArea As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents grpNotes As System.Windows.Forms.GroupBox
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents lblFloor As System.Windows.Forms.Label
    Friend WithEvents txtSupMasurataSol As System.Windows.Forms.TextBox
    Friend WithEvents txtSupUtila As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLandIndivision As System.Windows.Forms.Label
    Friend WithEvents cboCotaPartiComune As System.Windows.Forms.ComboBox
    Friend WithEvents txtCotaPartiComune As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCotaTerenIndiviza As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTopoNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTopoNo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents HelpProviderApartament As System.Windows.Forms.HelpProvider
    Friend WithEvents txtRoomNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPAPERCADNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPAPERCADNO As System.Windows.Forms.Label
    Friend WithEvents txtE2IDENTIFIER As System.Windows.Forms.TextBox
    Friend WithEvents lblE2IDENTIFIER As System.Windows.Forms.Label
    Friend WithEvents txtPAPERLBNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPAPERLBNO As System.Windows.Forms.Label
    Friend WithEvents txtCadgenNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
