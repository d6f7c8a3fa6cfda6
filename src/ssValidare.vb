''' <summary>
''' The small window frmSalvare.ValidateforSave shows while the checks run.
''' </summary>
Public Class ssValidare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The window is built in code: one label fills it and shows a fixed message. It has no border,
    ''' so it has no title bar or close button, opens centred on the screen and gets no taskbar
    ''' button.
    ''' </summary>
    Public Sub New()
        Dim lblMesaj As New System.Windows.Forms.Label
        lblMesaj.Dock = System.Windows.Forms.DockStyle.Fill
        lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblMesaj.Text = "Validare fisier in curs..."
        Me.Controls.Add(lblMesaj)
        Me.ClientSize = New System.Drawing.Size(260, 60)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
    End Sub
End Class
