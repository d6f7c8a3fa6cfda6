''' <summary>
''' Edits the settings that modMain.GetSettings reads and saves them in Setari.xml.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The separators the coordinate paste may split on, with the names shown for them.
    ''' </summary>
    Private ReadOnly _separatori As String() = {vbTab, ";", " ", ","}
    Private ReadOnly _numeSeparatori As String() = {"Tab", "Punct si virgula (;)", "Spatiu", "Virgula (,)"}

    Friend WithEvents nudNumarLucrare As New NumericUpDown
    Friend WithEvents lstDelimitatori As New CheckedListBox
    Friend WithEvents cmdOk As New Button
    Friend WithEvents cmdCancel As New Button

    Public Sub New()
        Me.Text = "Setari"
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(400, 220)
        Dim lblNumar As New Label
        lblNumar.Text = "Numar lucrare:"
        lblNumar.SetBounds(10, 13, 160, 20)
        nudNumarLucrare.SetBounds(180, 10, 100, 22)
        nudNumarLucrare.Maximum = Integer.MaxValue
        Dim lblDelimitatori As New Label
        lblDelimitatori.Text = "Separatori coordonate:"
        lblDelimitatori.SetBounds(10, 45, 160, 20)
        lstDelimitatori.SetBounds(180, 42, 210, 80)
        lstDelimitatori.CheckOnClick = True
        lstDelimitatori.Items.AddRange(_numeSeparatori)
        cmdOk.Text = "OK"
        cmdOk.SetBounds(200, 185, 90, 26)
        cmdCancel.Text = "Renunta"
        cmdCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        cmdCancel.SetBounds(300, 185, 90, 26)
        Me.Controls.AddRange(New Control() {lblNumar, nudNumarLucrare, lblDelimitatori, lstDelimitatori, cmdOk, cmdCancel})
        Me.AcceptButton = cmdOk
        Me.CancelButton = cmdCancel
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nudNumarLucrare.Value = _setari.NumarLucrare
        For i As Integer = 0 To _separatori.Length - 1
            lstDelimitatori.SetItemChecked(i, _setari.Delimitatori.Contains(_separatori(i)))
        Next
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If lstDelimitatori.CheckedIndices.Count = 0 Then
            MsgBox("Selectati cel putin un separator pentru coordonate.", MsgBoxStyle.Exclamation, "Setari")
            Exit Sub
        End If
        _setari.NumarLucrare = CInt(nudNumarLucrare.Value)
        _setari.Delimitatori.Clear()
        For Each i As Integer In lstDelimitatori.CheckedIndices
            _setari.Delimitatori.Add(_separatori(i))
        Next
        SaveSettings()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
