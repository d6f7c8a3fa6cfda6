<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParcela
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParcela))
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.lblNumber = New System.Windows.Forms.Label
        Me.txtMeasuredArea = New System.Windows.Forms.TextBox
        Me.lblMeasuredArea = New System.Windows.Forms.Label
        Me.lblUseCategory = New System.Windows.Forms.Label
        Me.cmbUseCategory = New System.Windows.Forms.ComboBox
        Me.txtTitleNo = New System.Windows.Forms.TextBox
        Me.lblTitleNo = New System.Windows.Forms.Label
        Me.txtLandPlotNo = New System.Windows.Forms.TextBox
        Me.lblLandPlotNo = New System.Windows.Forms.Label
        Me.txtTaxValue = New System.Windows.Forms.TextBox
        Me.lblTaxValue = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.grpNotes = New System.Windows.Forms.GroupBox
        Me.txtParcelNo = New System.Windows.Forms.TextBox
        Me.lblParcelNo = New System.Windows.Forms.Label
        Me.chkIntravilan = New System.Windows.Forms.CheckBox
        Me.txtTopoNo = New System.Windows.Forms.TextBox
        Me.lblTopoNo = New System.Windows.Forms.Label
        Me.pnlCommands = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProviderParcel = New System.Windows.Forms.HelpProvider
        Me.txtCadgenNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpNotes.SuspendLayout()
        Me.pnlCommands.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNumber
        '
        Me.txtNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumber.Location = New System.Drawing.Point(151, 45)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(171, 20)
        Me.txtNumber.TabIndex = 0
        Me.txtNumber.TabStop = False
        '
        'lblNumber
        '
        Me.lblNumber.AutoSize = True
        Me.lblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumber.Location = New System.Drawing.Point(9, 48)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(43, 13)
        Me.lblNumber.TabIndex = 9
        Me.lblNumber.Text = "Numar"
        '
        'txtMeasuredArea
        '
        Me.txtMeasuredArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMeasuredArea.Location = New System.Drawing.Point(151, 71)
        Me.txtMeasuredArea.Name = "txtMeasuredArea"
        Me.txtMeasuredArea.Size = New System.Drawing.Size(171, 20)
        Me.txtMeasuredArea.TabIndex = 1
        '
        'lblMeasuredArea
        '
        Me.lblMeasuredArea.AutoSize = True
        Me.lblMeasuredArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasuredArea.Location = New System.Drawing.Point(9, 74)
        Me.lblMeasuredArea.Name = "lblMeasuredArea"
        Me.lblMeasuredArea.Size = New System.Drawing.Size(117, 13)
        Me.lblMeasuredArea.TabIndex = 11
        Me.lblMeasuredArea.Text = "Suprafata masurata"
        '
        'lblUseCategory
        '
        Me.lblUseCategory.AutoSize = True
        Me.lblUseCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUseCategory.Location = New System.Drawing.Point(9, 126)
        Me.lblUseCategory.Name = "lblUseCategory"
        Me.lblUseCategory.Size = New System.Drawing.Size(131, 13)
        Me.lblUseCategory.TabIndex = 15
        Me.lblUseCategory.Text = "Categoria de folosinta"
        '
        'cmbUseCategory
        '
        Me.cmbUseCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbUseCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUseCategory.DropDownWidth = 200
        Me.cmbUseCategory.FormattingEnabled = True
        Me.cmbUseCategory.Location = New System.Drawing.Point(151, 123)
        Me.cmbUseCategory.Name = "cmbUseCategory"
        Me.cmbUseCategory.Size = New System.Drawing.Size(171, 21)
        Me.cmbUseCategory.TabIndex = 3
        '
        'txtTitleNo
        '
        Me.txtTitleNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitleNo.Location = New System.Drawing.Point(151, 177)
        Me.txtTitleNo.Name = "txtTitleNo"
        Me.txtTitleNo.Size = New System.Drawing.Size(171, 20)
        Me.txtTitleNo.TabIndex = 5
        '
        'lblTitleNo
        '
        Me.lblTitleNo.AutoSize = True
        Me.lblTitleNo.Location = New System.Drawing.Point(9, 180)
        Me.lblTitleNo.Name = "lblTitleNo"
        Me.lblTitleNo.Size = New System.Drawing.Size(110, 13)
        Me.lblTitleNo.TabIndex = 18
        Me.lblTitleNo.Text = "Numar titlu proprietate"
        '
        'txtLandPlotNo
        '
        Me.txtLandPlotNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLandPlotNo.Location = New System.Drawing.Point(151, 203)
        Me.txtLandPlotNo.Name = "txtLandPlotNo"
        Me.txtLandPlotNo.Size = New System.Drawing.Size(171, 20)
        Me.txtLandPlotNo.TabIndex = 6
        '
        'lblLandPlotNo
        '
        Me.lblLandPlotNo.AutoSize = True
        Me.lblLandPlotNo.Location = New System.Drawing.Point(9, 206)
        Me.lblLandPlotNo.Name = "lblLandPlotNo"
        Me.lblLandPlotNo.Size = New System.Drawing.Size(61, 13)
        Me.lblLandPlotNo.TabIndex = 20
        Me.lblLandPlotNo.Text = "Numar tarla"
        '
        'txtTaxValue
        '
        Me.txtTaxValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxValue.Location = New System.Drawing.Point(151, 150)
        Me.txtTaxValue.Name = "txtTaxValue"
        Me.txtTaxValue.Size = New System.Drawing.Size(171, 20)
        Me.txtTaxValue.TabIndex = 4
        '
        'lblTaxValue
        '
        Me.lblTaxValue.AutoSize = True
        Me.lblTaxValue.Location = New System.Drawing.Point(9, 153)
        Me.lblTaxValue.Name = "lblTaxValue"
        Me.lblTaxValue.Size = New System.Drawing.Size(93, 13)
        Me.lblTaxValue.TabIndex = 22
        Me.lblTaxValue.Text = "Valoare impozitare"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(2, 14)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(309, 73)
        Me.txtNotes.TabIndex = 0
        '
        'grpNotes
        '
        Me.grpNotes.Controls.Add(Me.txtNotes)
        Me.grpNotes.Location = New System.Drawing.Point(9, 285)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Size = New System.Drawing.Size(323, 93)
        Me.grpNotes.TabIndex = 9
        Me.grpNotes.TabStop = False
        Me.grpNotes.Text = "Mentiuni"
        '
        'txtParcelNo
        '
        Me.txtParcelNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtParcelNo.Location = New System.Drawing.Point(151, 229)
        Me.txtParcelNo.Name = "txtParcelNo"
        Me.txtParcelNo.Size = New System.Drawing.Size(171, 20)
        Me.txtParcelNo.TabIndex = 7
        '
        'lblParcelNo
        '
        Me.lblParcelNo.AutoSize = True
        Me.lblParcelNo.Location = New System.Drawing.Point(9, 232)
        Me.lblParcelNo.Name = "lblParcelNo"
        Me.lblParcelNo.Size = New System.Drawing.Size(76, 13)
        Me.lblParcelNo.TabIndex = 33
        Me.lblParcelNo.Text = "Numar parcela"
        '
        'chkIntravilan
        '
        Me.chkIntravilan.AutoSize = True
        Me.chkIntravilan.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIntravilan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIntravilan.Location = New System.Drawing.Point(9, 99)
        Me.chkIntravilan.Name = "chkIntravilan"
        Me.chkIntravilan.Size = New System.Drawing.Size(183, 17)
        Me.chkIntravilan.TabIndex = 2
        Me.chkIntravilan.Text = "Intravilan                          "
        Me.chkIntravilan.UseVisualStyleBackColor = True
        '
        'txtTopoNo
        '
        Me.txtTopoNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTopoNo.Location = New System.Drawing.Point(151, 255)
        Me.txtTopoNo.Name = "txtTopoNo"
        Me.txtTopoNo.Size = New System.Drawing.Size(171, 20)
        Me.txtTopoNo.TabIndex = 8
        '
        'lblTopoNo
        '
        Me.lblTopoNo.AutoSize = True
        Me.lblTopoNo.Location = New System.Drawing.Point(9, 258)
        Me.lblTopoNo.Name = "lblTopoNo"
        Me.lblTopoNo.Size = New System.Drawing.Size(75, 13)
        Me.lblTopoNo.TabIndex = 36
        Me.lblTopoNo.Text = "Nr. Topografic"
        '
        'pnlCommands
        '
        Me.pnlCommands.Controls.Add(Me.Label17)
        Me.pnlCommands.Controls.Add(Me.cmdCancel)
        Me.pnlCommands.Controls.Add(Me.cmdOk)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 430)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(344, 55)
        Me.pnlCommands.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1, 7)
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
        Me.cmdCancel.Location = New System.Drawing.Point(257, 18)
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
        Me.cmdOk.Location = New System.Drawing.Point(173, 18)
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
        'txtCadgenNo
        '
        Me.txtCadgenNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCadgenNo.Location = New System.Drawing.Point(151, 19)
        Me.txtCadgenNo.Name = "txtCadgenNo"
        Me.txtCadgenNo.ReadOnly = True
        Me.txtCadgenNo.Size = New System.Drawing.Size(171, 20)
        Me.txtCadgenNo.TabIndex = 62
        Me.txtCadgenNo.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "ID Cadastru Sistematic"
        '
        'frmParcela
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 485)
        Me.Controls.Add(Me.txtCadgenNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.txtTopoNo)
        Me.Controls.Add(Me.lblTopoNo)
        Me.Controls.Add(Me.chkIntravilan)
        Me.Controls.Add(Me.txtParcelNo)
        Me.Controls.Add(Me.lblParcelNo)
        Me.Controls.Add(Me.grpNotes)
        Me.Controls.Add(Me.txtTaxValue)
        Me.Controls.Add(Me.lblTaxValue)
        Me.Controls.Add(Me.txtLandPlotNo)
        Me.Controls.Add(Me.lblLandPlotNo)
        Me.Controls.Add(Me.txtTitleNo)
        Me.Controls.Add(Me.lblTitleNo)
        Me.Controls.Add(Me.cmbUseCategory)
        Me.Controls.Add(Me.lblUseCategory)
        Me.Controls.Add(Me.txtMeasuredArea)
        Me.Controls.Add(Me.lblMeasuredArea)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.lblNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmParcela"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introducere/editare parcele"
        Me.grpNotes.ResumeLayout(False)
        Me.grpNotes.PerformLayout()
        Me.pnlCommands.ResumeLayout(False)
        Me.pnlCommands.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents txtMeasuredArea As System.Windows.Forms.TextBox
    Friend WithEvents lblMeasuredArea As System.Windows.Forms.Label
    Friend WithEvents lblUseCategory As System.Windows.Forms.Label
    Friend WithEvents cmbUseCategory As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitleNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTitleNo As System.Windows.Forms.Label
    Friend WithEvents txtLandPlotNo As System.Windows.Forms.TextBox
    Friend WithEvents lblLandPlotNo As System.Windows.Forms.Label
    Friend WithEvents txtTaxValue As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxValue As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents grpNotes As System.Windows.Forms.GroupBox
    Friend WithEvents txtParcelNo As System.Windows.Forms.TextBox
    Friend WithEvents lblParcelNo As System.Windows.Forms.Label
    Friend WithEvents chkIntravilan As System.Windows.Forms.CheckBox
    Friend WithEvents txtTopoNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTopoNo As System.Windows.Forms.Label
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents HelpProviderParcel As System.Windows.Forms.HelpProvider
    Friend WithEvents txtCadgenNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
