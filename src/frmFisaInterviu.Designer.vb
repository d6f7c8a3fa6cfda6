<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFisaInterviu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFisaInterviu))
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.pbExport = New System.Windows.Forms.ProgressBar
        Me.btnStart = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbRTF = New System.Windows.Forms.RadioButton
        Me.rbPDF = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(16, 15)
        Me.txtSource.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(752, 22)
        Me.txtSource.TabIndex = 0
        '
        'btnSelect
        '
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(777, 15)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(132, 28)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Select"
        Me.btnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'pbExport
        '
        Me.pbExport.Location = New System.Drawing.Point(16, 50)
        Me.pbExport.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pbExport.Name = "pbExport"
        Me.pbExport.Size = New System.Drawing.Size(893, 28)
        Me.pbExport.TabIndex = 70
        '
        'btnStart
        '
        Me.btnStart.Image = CType(resources.GetObject("btnStart.Image"), System.Drawing.Image)
        Me.btnStart.Location = New System.Drawing.Point(780, 103)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(132, 28)
        Me.btnStart.TabIndex = 71
        Me.btnStart.Text = "Start export"
        Me.btnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPDF)
        Me.GroupBox1.Controls.Add(Me.rbRTF)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 89)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 53)
        Me.GroupBox1.TabIndex = 72
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Format"
        '
        'rbRTF
        '
        Me.rbRTF.AutoSize = True
        Me.rbRTF.Location = New System.Drawing.Point(6, 21)
        Me.rbRTF.Name = "rbRTF"
        Me.rbRTF.Size = New System.Drawing.Size(56, 21)
        Me.rbRTF.TabIndex = 73
        Me.rbRTF.Text = "RTF"
        Me.rbRTF.UseVisualStyleBackColor = True
        '
        'rbPDF
        '
        Me.rbPDF.AutoSize = True
        Me.rbPDF.Checked = True
        Me.rbPDF.Location = New System.Drawing.Point(84, 21)
        Me.rbPDF.Name = "rbPDF"
        Me.rbPDF.Size = New System.Drawing.Size(56, 21)
        Me.rbPDF.TabIndex = 74
        Me.rbPDF.TabStop = True
        Me.rbPDF.Text = "PDF"
        Me.rbPDF.UseVisualStyleBackColor = True
        '
        'frmFisaInterviu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 154)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.pbExport)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.txtSource)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFisaInterviu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fisa de date a imobilului"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents pbExport As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPDF As System.Windows.Forms.RadioButton
    Friend WithEvents rbRTF As System.Windows.Forms.RadioButton
End Class
