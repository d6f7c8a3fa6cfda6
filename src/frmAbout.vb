''' <summary>
''' The program's name and version.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblProdus As New Label
    Friend WithEvents lblVersiune As New Label
    Friend WithEvents cmdOk As New Button

    ''' <summary>
    ''' The dialog is laid out in code at fixed positions in a 320 by 120 client area. The name and
    ''' version come from the assembly's product attributes through Application.
    ''' </summary>
    Public Sub New()
        Me.Text = "Despre"
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(320, 120)
        lblProdus.Text = Application.ProductName
        lblProdus.Font = New Font(Me.Font, FontStyle.Bold)
        lblProdus.SetBounds(15, 15, 290, 22)
        lblVersiune.Text = "Versiunea " & Application.ProductVersion
        lblVersiune.SetBounds(15, 45, 290, 22)
        cmdOk.Text = "OK"
        ' When shown with ShowDialog, a click on this button closes the dialog with OK.
        cmdOk.DialogResult = Windows.Forms.DialogResult.OK
        cmdOk.SetBounds(215, 82, 90, 26)
        Me.Controls.AddRange(New Control() {lblProdus, lblVersiune, cmdOk})
        Me.AcceptButton = cmdOk
        ' The same button serves as accept and cancel, so both Enter and Esc close the dialog with
        ' OK.
        Me.CancelButton = cmdOk
    End Sub
End Class
