<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImobil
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImobil))
        Me.txtPAPERLBNO = New System.Windows.Forms.TextBox()
        Me.lblPAPERLBNO = New System.Windows.Forms.Label()
        Me.txtCADGENNO = New System.Windows.Forms.TextBox()
        Me.lblCADGENNO = New System.Windows.Forms.Label()
        Me.pnlCommands = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.txtE2IDENTIFIER = New System.Windows.Forms.TextBox()
        Me.lblE2IDENTIFIER = New System.Windows.Forms.Label()
        Me.txtPAPERCADNO = New System.Windows.Forms.TextBox()
        Me.lblPAPERCADNO = New System.Windows.Forms.Label()
        Me.txtTOPONO = New System.Windows.Forms.TextBox()
        Me.lblTOPONO = New System.Windows.Forms.Label()
        Me.txtTAXVALUE = New System.Windows.Forms.TextBox()
        Me.lblTAXVALUE = New System.Windows.Forms.Label()
        Me.txtNOTES = New System.Windows.Forms.TextBox()
        Me.lblNOTES = New System.Windows.Forms.Label()
        Me.txtCADSECTOR = New System.Windows.Forms.TextBox()
        Me.lblCADSECTOR = New System.Windows.Forms.Label()
        Me.chkEnclosed = New System.Windows.Forms.CheckBox()
        Me.chkCoArea = New System.Windows.Forms.CheckBox()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlCommands.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPAPERLBNO
        '
        Me.txtPAPERLBNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPAPERLBNO.Location = New System.Drawing.Point(112, 136)
        Me.txtPAPERLBNO.MaxLength = 200
        Me.txtPAPERLBNO.Name = "txtPAPERLBNO"
        Me.txtPAPERLBNO.Size = New System.Drawing.Size(244, 20)
        Me.txtPAPERLBNO.TabIndex = 5
        '
        'lblPAPERLBNO
        '
        Me.lblPAPERLBNO.AutoSize = True
        Me.lblPAPERLBNO.Location = New System.Drawing.Point(8, 138)
        Me.lblPAPERLBNO.Name = "lblPAPERLBNO"
        Me.lblPAPERLBNO.Size = New System.Drawing.Size(71, 13)
        Me.lblPAPERLBNO.TabIndex = 6
        Me.lblPAPERLBNO.Text = "Nr. CF Veche"
        '
        'txtCADGENNO
        '
        Me.txtCADGENNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCADGENNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCADGENNO.Location = New System.Drawing.Point(112, 12)
        Me.txtCADGENNO.Name = "txtCADGENNO"
        Me.txtCADGENNO.Size = New System.Drawing.Size(244, 20)
        Me.txtCADGENNO.TabIndex = 0
        '
        'lblCADGENNO
        '
        Me.lblCADGENNO.AutoSize = True
        Me.lblCADGENNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCADGENNO.Location = New System.Drawing.Point(8, 14)
        Me.lblCADGENNO.Name = "lblCADGENNO"
        Me.lblCADGENNO.Size = New System.Drawing.Size(98, 13)
        Me.lblCADGENNO.TabIndex = 4
        Me.lblCADGENNO.Text = "Numar CADGEN"
        '
        'pnlCommands
        '
        Me.pnlCommands.Controls.Add(Me.Label17)
        Me.pnlCommands.Controls.Add(Me.cmdCancel)
        Me.pnlCommands.Controls.Add(Me.cmdOk)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 349)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(379, 46)
        Me.pnlCommands.TabIndex = 10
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
        Me.cmdCancel.Location = New System.Drawing.Point(292, 9)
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
        Me.cmdOk.Location = New System.Drawing.Point(208, 9)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "&Salveaza"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtE2IDENTIFIER
        '
        Me.txtE2IDENTIFIER.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtE2IDENTIFIER.Location = New System.Drawing.Point(112, 110)
        Me.txtE2IDENTIFIER.Name = "txtE2IDENTIFIER"
        Me.txtE2IDENTIFIER.Size = New System.Drawing.Size(244, 20)
        Me.txtE2IDENTIFIER.TabIndex = 4
        '
        'lblE2IDENTIFIER
        '
        Me.lblE2IDENTIFIER.AutoSize = True
        Me.lblE2IDENTIFIER.Location = New System.Drawing.Point(8, 112)
        Me.lblE2IDENTIFIER.Name = "lblE2IDENTIFIER"
        Me.lblE2IDENTIFIER.Size = New System.Drawing.Size(84, 13)
        Me.lblE2IDENTIFIER.TabIndex = 16
        Me.lblE2IDENTIFIER.Text = "Ident. Electronic"
        '
        'txtPAPERCADNO
        '
        Me.txtPAPERCADNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPAPERCADNO.Location = New System.Drawing.Point(112, 162)
        Me.txtPAPERCADNO.MaxLength = 200
        Me.txtPAPERCADNO.Name = "txtPAPERCADNO"
        Me.txtPAPERCADNO.Size = New System.Drawing.Size(244, 20)
        Me.txtPAPERCADNO.TabIndex = 6
        '
        'lblPAPERCADNO
        '
        Me.lblPAPERCADNO.AutoSize = True
        Me.lblPAPERCADNO.Location = New System.Drawing.Point(8, 164)
        Me.lblPAPERCADNO.Name = "lblPAPERCADNO"
        Me.lblPAPERCADNO.Size = New System.Drawing.Size(76, 13)
        Me.lblPAPERCADNO.TabIndex = 18
        Me.lblPAPERCADNO.Text = "Nr. CAD Vechi"
        '
        'txtTOPONO
        '
        Me.txtTOPONO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTOPONO.Location = New System.Drawing.Point(112, 188)
        Me.txtTOPONO.MaxLength = 200
        Me.txtTOPONO.Name = "txtTOPONO"
        Me.txtTOPONO.Size = New System.Drawing.Size(244, 20)
        Me.txtTOPONO.TabIndex = 7
        '
        'lblTOPONO
        '
        Me.lblTOPONO.AutoSize = True
        Me.lblTOPONO.Location = New System.Drawing.Point(8, 190)
        Me.lblTOPONO.Name = "lblTOPONO"
        Me.lblTOPONO.Size = New System.Drawing.Size(75, 13)
        Me.lblTOPONO.TabIndex = 20
        Me.lblTOPONO.Text = "Nr. Topografic"
        '
        'txtTAXVALUE
        '
        Me.txtTAXVALUE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTAXVALUE.Location = New System.Drawing.Point(112, 217)
        Me.txtTAXVALUE.Name = "txtTAXVALUE"
        Me.txtTAXVALUE.Size = New System.Drawing.Size(244, 20)
        Me.txtTAXVALUE.TabIndex = 8
        '
        'lblTAXVALUE
        '
        Me.lblTAXVALUE.AutoSize = True
        Me.lblTAXVALUE.Location = New System.Drawing.Point(8, 220)
        Me.lblTAXVALUE.Name = "lblTAXVALUE"
        Me.lblTAXVALUE.Size = New System.Drawing.Size(76, 13)
        Me.lblTAXVALUE.TabIndex = 22
        Me.lblTAXVALUE.Text = "Val. Impozitare"
        '
        'txtNOTES
        '
        Me.txtNOTES.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNOTES.Location = New System.Drawing.Point(112, 244)
        Me.txtNOTES.MaxLength = 3999
        Me.txtNOTES.Multiline = True
        Me.txtNOTES.Name = "txtNOTES"
        Me.txtNOTES.Size = New System.Drawing.Size(244, 56)
        Me.txtNOTES.TabIndex = 9
        '
        'lblNOTES
        '
        Me.lblNOTES.AutoSize = True
        Me.lblNOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNOTES.Location = New System.Drawing.Point(8, 244)
        Me.lblNOTES.Name = "lblNOTES"
        Me.lblNOTES.Size = New System.Drawing.Size(54, 13)
        Me.lblNOTES.TabIndex = 24
        Me.lblNOTES.Text = "Observatii"
        '
        'txtCADSECTOR
        '
        Me.txtCADSECTOR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCADSECTOR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCADSECTOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCADSECTOR.Location = New System.Drawing.Point(112, 38)
        Me.txtCADSECTOR.MaxLength = 200
        Me.txtCADSECTOR.Name = "txtCADSECTOR"
        Me.txtCADSECTOR.Size = New System.Drawing.Size(244, 20)
        Me.txtCADSECTOR.TabIndex = 1
        '
        'lblCADSECTOR
        '
        Me.lblCADSECTOR.AutoSize = True
        Me.lblCADSECTOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCADSECTOR.Location = New System.Drawing.Point(8, 40)
        Me.lblCADSECTOR.Name = "lblCADSECTOR"
        Me.lblCADSECTOR.Size = New System.Drawing.Size(101, 13)
        Me.lblCADSECTOR.TabIndex = 26
        Me.lblCADSECTOR.Text = "Sector Cadastral"
        '
        'chkEnclosed
        '
        Me.chkEnclosed.AutoSize = True
        Me.chkEnclosed.Checked = True
        Me.chkEnclosed.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEnclosed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnclosed.Location = New System.Drawing.Point(112, 64)
        Me.chkEnclosed.Name = "chkEnclosed"
        Me.chkEnclosed.Size = New System.Drawing.Size(198, 17)
        Me.chkEnclosed.TabIndex = 2
        Me.chkEnclosed.Text = "Imobil Imprejmuit/Neimprejmuit"
        Me.chkEnclosed.UseVisualStyleBackColor = True
        '
        'chkCoArea
        '
        Me.chkCoArea.AutoSize = True
        Me.chkCoArea.Checked = True
        Me.chkCoArea.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkCoArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCoArea.Location = New System.Drawing.Point(112, 87)
        Me.chkCoArea.Name = "chkCoArea"
        Me.chkCoArea.Size = New System.Drawing.Size(256, 17)
        Me.chkCoArea.TabIndex = 3
        Me.chkCoArea.Text = "Zona Cooperativizata/Necooperativizata"
        Me.chkCoArea.UseVisualStyleBackColor = True
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmImobil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 395)
        Me.Controls.Add(Me.chkCoArea)
        Me.Controls.Add(Me.chkEnclosed)
        Me.Controls.Add(Me.txtCADSECTOR)
        Me.Controls.Add(Me.lblCADSECTOR)
        Me.Controls.Add(Me.txtNOTES)
        Me.Controls.Add(Me.lblNOTES)
        Me.Controls.Add(Me.txtTAXVALUE)
        Me.Controls.Add(Me.lblTAXVALUE)
        Me.Controls.Add(Me.txtTOPONO)
        Me.Controls.Add(Me.lblTOPONO)
        Me.Controls.Add(Me.txtPAPERCADNO)
        Me.Controls.Add(Me.lblPAPERCADNO)
        Me.Controls.Add(Me.txtE2IDENTIFIER)
        Me.Controls.Add(Me.lblE2IDENTIFIER)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.txtPAPERLBNO)
        Me.Controls.Add(Me.lblPAPERLBNO)
        Me.Controls.Add(Me.txtCADGENNO)
        Me.Controls.Add(Me.lblCADGENNO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImobil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adauga/Editeza informatii teren"
        Me.pnlCommands.ResumeLayout(False)
        Me.pnlCommands.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtPAPERLBNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPAPERLBNO As System.Windows.Forms.Label
    Friend WithEvents txtCADGENNO As System.Windows.Forms.TextBox
    Friend WithEvents lblCADGENNO As System.Windows.Forms.Label
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents txtE2IDENTIFIER As System.Windows.Forms.TextBox
    Friend WithEvents lblE2IDENTIFIER As System.Windows.Forms.Label
    Friend WithEvents txtPAPERCADNO As System.Windows.Forms.TextBox
    Friend WithEvents lblPAPERCADNO As System.Windows.Forms.Label
    Friend WithEvents txtTOPONO As System.Windows.Forms.TextBox
    Friend WithEvents lblTOPONO As System.Windows.Forms.Label
    Friend WithEvents txtTAXVALUE As System.Windows.Forms.TextBox
    Friend WithEvents lblTAXVALUE As System.Windows.Forms.Label
    Friend WithEvents txtNOTES As System.Windows.Forms.TextBox
    Friend WithEvents lblNOTES As System.Windows.Forms.Label
    Friend WithEvents txtCADSECTOR As System.Windows.Forms.TextBox
    Friend WithEvents lblCADSECTOR As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkEnclosed As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoArea As System.Windows.Forms.CheckBox
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
End Class
