<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistruCadastral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistruCadastral))
        Me.btnStart = New System.Windows.Forms.Button()
        Me.pbExport = New System.Windows.Forms.ProgressBar()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUAT = New System.Windows.Forms.TextBox()
        Me.txtAnul = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSectorul = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbPDF = New System.Windows.Forms.RadioButton()
        Me.rbRTF = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Image = CType(resources.GetObject("btnStart.Image"), System.Drawing.Image)
        Me.btnStart.Location = New System.Drawing.Point(771, 132)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(132, 28)
        Me.btnStart.TabIndex = 75
        Me.btnStart.Text = "Start export"
        Me.btnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'pbExport
        '
        Me.pbExport.Location = New System.Drawing.Point(9, 82)
        Me.pbExport.Margin = New System.Windows.Forms.Padding(4)
        Me.pbExport.Name = "pbExport"
        Me.pbExport.Size = New System.Drawing.Size(893, 28)
        Me.pbExport.TabIndex = 74
        '
        'btnSelect
        '
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(771, 9)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(132, 28)
        Me.btnSelect.TabIndex = 73
        Me.btnSelect.Text = "Select"
        Me.btnSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(9, 9)
        Me.txtSource.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(752, 22)
        Me.txtSource.TabIndex = 72
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 54)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 17)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "UAT:"
        '
        'txtUAT
        '
        Me.txtUAT.Location = New System.Drawing.Point(67, 50)
        Me.txtUAT.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUAT.Name = "txtUAT"
        Me.txtUAT.Size = New System.Drawing.Size(380, 22)
        Me.txtUAT.TabIndex = 77
        '
        'txtAnul
        '
        Me.txtAnul.Location = New System.Drawing.Point(771, 50)
        Me.txtAnul.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnul.Name = "txtAnul"
        Me.txtAnul.Size = New System.Drawing.Size(131, 22)
        Me.txtAnul.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(720, 54)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 17)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Anul:"
        '
        'txtSectorul
        '
        Me.txtSectorul.Location = New System.Drawing.Point(529, 50)
        Me.txtSectorul.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSectorul.Name = "txtSectorul"
        Me.txtSectorul.Size = New System.Drawing.Size(164, 22)
        Me.txtSectorul.TabIndex = 81
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(456, 54)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 17)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Sectorul:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPDF)
        Me.GroupBox1.Controls.Add(Me.rbRTF)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 53)
        Me.GroupBox1.TabIndex = 82
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Format"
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
        'frmRegistruCadastral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 176)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtSectorul)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAnul)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUAT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.pbExport)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.txtSource)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistruCadastral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrul cadastral al imobilelor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents pbExport As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUAT As System.Windows.Forms.TextBox
    Friend WithEvents txtAnul As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSectorul As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPDF As System.Windows.Forms.RadioButton
    Friend WithEvents rbRTF As System.Windows.Forms.RadioButton
End Class
