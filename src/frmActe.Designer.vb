<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActe))
        Me.txtDeedNumber = New System.Windows.Forms.TextBox()
        Me.lblDeedNumber = New System.Windows.Forms.Label()
        Me.lblDeedDate = New System.Windows.Forms.Label()
        Me.txtDeedDate = New System.Windows.Forms.MaskedTextBox()
        Me.lblDeedAuthority = New System.Windows.Forms.Label()
        Me.txtDeedAuthority = New System.Windows.Forms.TextBox()
        Me.lblDeedType = New System.Windows.Forms.Label()
        Me.cmbDeedType = New System.Windows.Forms.ComboBox()
        Me.pnlCommands = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.cmbCurrency = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtValueAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProviderDeed = New System.Windows.Forms.HelpProvider()
        Me.pnlCommands.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDeedNumber
        '
        Me.txtDeedNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderDeed.SetHelpKeyword(Me.txtDeedNumber, "munar act")
        Me.HelpProviderDeed.SetHelpString(Me.txtDeedNumber, "Numarul actului")
        Me.txtDeedNumber.Location = New System.Drawing.Point(61, 22)
        Me.txtDeedNumber.MaxLength = 50
        Me.txtDeedNumber.Name = "txtDeedNumber"
        Me.HelpProviderDeed.SetShowHelp(Me.txtDeedNumber, True)
        Me.txtDeedNumber.Size = New System.Drawing.Size(292, 20)
        Me.txtDeedNumber.TabIndex = 0
        '
        'lblDeedNumber
        '
        Me.lblDeedNumber.AutoSize = True
        Me.lblDeedNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeedNumber.Location = New System.Drawing.Point(12, 25)
        Me.lblDeedNumber.Name = "lblDeedNumber"
        Me.lblDeedNumber.Size = New System.Drawing.Size(43, 13)
        Me.lblDeedNumber.TabIndex = 7
        Me.lblDeedNumber.Text = "Numar"
        '
        'lblDeedDate
        '
        Me.lblDeedDate.AutoSize = True
        Me.lblDeedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeedDate.Location = New System.Drawing.Point(12, 56)
        Me.lblDeedDate.Name = "lblDeedDate"
        Me.lblDeedDate.Size = New System.Drawing.Size(34, 13)
        Me.lblDeedDate.TabIndex = 9
        Me.lblDeedDate.Text = "Data"
        '
        'txtDeedDate
        '
        Me.HelpProviderDeed.SetHelpKeyword(Me.txtDeedDate, "data act")
        Me.HelpProviderDeed.SetHelpString(Me.txtDeedDate, "Data actului")
        Me.txtDeedDate.Location = New System.Drawing.Point(61, 53)
        Me.txtDeedDate.Mask = "00.00.0000"
        Me.txtDeedDate.Name = "txtDeedDate"
        Me.HelpProviderDeed.SetShowHelp(Me.txtDeedDate, True)
        Me.txtDeedDate.Size = New System.Drawing.Size(70, 20)
        Me.txtDeedDate.TabIndex = 1
        '
        'lblDeedAuthority
        '
        Me.lblDeedAuthority.AutoSize = True
        Me.lblDeedAuthority.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeedAuthority.Location = New System.Drawing.Point(12, 117)
        Me.lblDeedAuthority.Name = "lblDeedAuthority"
        Me.lblDeedAuthority.Size = New System.Drawing.Size(121, 13)
        Me.lblDeedAuthority.TabIndex = 11
        Me.lblDeedAuthority.Text = "Autoritatea emitenta"
        '
        'txtDeedAuthority
        '
        Me.txtDeedAuthority.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDeedAuthority.Location = New System.Drawing.Point(139, 114)
        Me.txtDeedAuthority.MaxLength = 50
        Me.txtDeedAuthority.Name = "txtDeedAuthority"
        Me.txtDeedAuthority.Size = New System.Drawing.Size(214, 20)
        Me.txtDeedAuthority.TabIndex = 3
        '
        'lblDeedType
        '
        Me.lblDeedType.AutoSize = True
        Me.lblDeedType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeedType.Location = New System.Drawing.Point(12, 85)
        Me.lblDeedType.Name = "lblDeedType"
        Me.lblDeedType.Size = New System.Drawing.Size(25, 13)
        Me.lblDeedType.TabIndex = 13
        Me.lblDeedType.Text = "Tip"
        '
        'cmbDeedType
        '
        Me.cmbDeedType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDeedType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDeedType.FormattingEnabled = True
        Me.HelpProviderDeed.SetHelpKeyword(Me.cmbDeedType, "tip act")
        Me.HelpProviderDeed.SetHelpString(Me.cmbDeedType, "Tip act")
        Me.cmbDeedType.Location = New System.Drawing.Point(61, 82)
        Me.cmbDeedType.Name = "cmbDeedType"
        Me.HelpProviderDeed.SetShowHelp(Me.cmbDeedType, True)
        Me.cmbDeedType.Size = New System.Drawing.Size(292, 21)
        Me.cmbDeedType.TabIndex = 2
        '
        'pnlCommands
        '
        Me.pnlCommands.Controls.Add(Me.Label17)
        Me.pnlCommands.Controls.Add(Me.cmdCancel)
        Me.pnlCommands.Controls.Add(Me.cmdOk)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 294)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(375, 46)
        Me.pnlCommands.TabIndex = 7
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
        Me.cmdCancel.Location = New System.Drawing.Point(288, 9)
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
        Me.cmdOk.Location = New System.Drawing.Point(204, 9)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "&Salveaza"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Observatii (sau alte Acte Aditionale)"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderDeed.SetHelpKeyword(Me.txtNotes, "act")
        Me.HelpProviderDeed.SetHelpString(Me.txtNotes, "observatii referitoare la act sau daca este cazul alte acte aditionale care pot fa" & _
                "ce referire la inscrierea la care este asociat actul curent.")
        Me.txtNotes.Location = New System.Drawing.Point(15, 160)
        Me.txtNotes.MaxLength = 4000
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.HelpProviderDeed.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(338, 55)
        Me.txtNotes.TabIndex = 4
        '
        'cmbCurrency
        '
        Me.cmbCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCurrency.FormattingEnabled = True
        Me.HelpProviderDeed.SetHelpKeyword(Me.cmbCurrency, "act")
        Me.HelpProviderDeed.SetHelpString(Me.cmbCurrency, "Moneda in care este determinata valoarea imobilului specificata in act")
        Me.cmbCurrency.Location = New System.Drawing.Point(61, 221)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.HelpProviderDeed.SetShowHelp(Me.cmbCurrency, True)
        Me.cmbCurrency.Size = New System.Drawing.Size(292, 21)
        Me.cmbCurrency.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Moneda"
        '
        'txtValueAmount
        '
        Me.txtValueAmount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderDeed.SetHelpKeyword(Me.txtValueAmount, "act")
        Me.HelpProviderDeed.SetHelpString(Me.txtValueAmount, "Valoarea imobilului specificata in act")
        Me.txtValueAmount.Location = New System.Drawing.Point(61, 248)
        Me.txtValueAmount.MaxLength = 50
        Me.txtValueAmount.Name = "txtValueAmount"
        Me.HelpProviderDeed.SetShowHelp(Me.txtValueAmount, True)
        Me.txtValueAmount.Size = New System.Drawing.Size(292, 20)
        Me.txtValueAmount.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 251)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Valoare"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmActe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 340)
        Me.Controls.Add(Me.txtValueAmount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbCurrency)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.cmbDeedType)
        Me.Controls.Add(Me.lblDeedType)
        Me.Controls.Add(Me.txtDeedAuthority)
        Me.Controls.Add(Me.lblDeedAuthority)
        Me.Controls.Add(Me.txtDeedDate)
        Me.Controls.Add(Me.lblDeedDate)
        Me.Controls.Add(Me.txtDeedNumber)
        Me.Controls.Add(Me.lblDeedNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmActe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introducere/Editare Acte"
        Me.pnlCommands.ResumeLayout(False)
        Me.pnlCommands.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDeedNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblDeedNumber As System.Windows.Forms.Label
    Friend WithEvents lblDeedDate As System.Windows.Forms.Label
    Friend WithEvents txtDeedDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblDeedAuthority As System.Windows.Forms.Label
    Friend WithEvents txtDeedAuthority As System.Windows.Forms.TextBox
    Friend WithEvents lblDeedType As System.Windows.Forms.Label
    Friend WithEvents cmbDeedType As System.Windows.Forms.ComboBox
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents cmbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtValueAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents HelpProviderDeed As System.Windows.Forms.HelpProvider
End Class
