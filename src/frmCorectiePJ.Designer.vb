<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCorectiePJ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCorectiePJ))
        Me.btnStart = New System.Windows.Forms.Button
        Me.pbExport = New System.Windows.Forms.ProgressBar
        Me.btnSelect = New System.Windows.Forms.Button
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.rbPfPj = New System.Windows.Forms.RadioButton
        Me.rbPJ = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Image = CType(resources.GetObject("btnStart.Image"), System.Drawing.Image)
        Me.btnStart.Location = New System.Drawing.Point(578, 65)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(99, 23)
        Me.btnStart.TabIndex = 75
        Me.btnStart.Text = "Start corectie"
        Me.btnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'pbExport
        '
        Me.pbExport.Location = New System.Drawing.Point(7, 36)
        Me.pbExport.Name = "pbExport"
        Me.pbExport.Size = New System.Drawing.Size(670, 23)
        Me.pbExport.TabIndex = 74
        '
        'btnSelect
        '
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(578, 7)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(99, 23)
        Me.btnSelect.TabIndex = 73
        Me.btnSelect.Text = "Select"
        Me.btnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(7, 7)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(565, 20)
        Me.txtSource.TabIndex = 72
        '
        'rbPfPj
        '
        Me.rbPfPj.AutoSize = True
        Me.rbPfPj.Location = New System.Drawing.Point(265, 71)
        Me.rbPfPj.Name = "rbPfPj"
        Me.rbPfPj.Size = New System.Drawing.Size(194, 17)
        Me.rbPfPj.TabIndex = 76
        Me.rbPfPj.Text = "Persoane fizice si Persoane Juridice"
        Me.rbPfPj.UseVisualStyleBackColor = True
        '
        'rbPJ
        '
        Me.rbPJ.AutoSize = True
        Me.rbPJ.Checked = True
        Me.rbPJ.Location = New System.Drawing.Point(41, 71)
        Me.rbPJ.Name = "rbPJ"
        Me.rbPJ.Size = New System.Drawing.Size(109, 17)
        Me.rbPJ.TabIndex = 77
        Me.rbPJ.TabStop = True
        Me.rbPJ.Text = "Persoane Juridice"
        Me.rbPJ.UseVisualStyleBackColor = True
        '
        'frmCorectiePJ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 94)
        Me.Controls.Add(Me.rbPJ)
        Me.Controls.Add(Me.rbPfPj)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.pbExport)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.txtSource)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCorectiePJ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Corectie CGXML"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents pbExport As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents rbPfPj As System.Windows.Forms.RadioButton
    Friend WithEvents rbPJ As System.Windows.Forms.RadioButton
End Class
