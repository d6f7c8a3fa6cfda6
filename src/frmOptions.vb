''' <summary>
''' Edits the settings that modMain.GetSettings reads and saves them in Setari.xml.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The separators the coordinate paste may split on, with the names shown for them.
    ''' </summary>
    Private ReadOnly _separatori As String() = {vbTab, ";", " ", ","}
    ''' <summary>
    ''' Each name belongs to the separator at the same index in _separatori, and the list items are
    ''' added in this order, so item i of lstDelimitatori always stands for _separatori(i).
    ''' </summary>
    Private ReadOnly _numeSeparatori As String() = {"Tab", "Punct si virgula (;)", "Spatiu", "Virgula (,)"}
    ''' <summary>
    ''' The Stereo 1930 -> Stereo 70 parameters, in the order of _numeStereo.
    ''' </summary>
    Private ReadOnly _stereo As NumericUpDown() = {New NumericUpDown, New NumericUpDown, New NumericUpDown, New NumericUpDown}
    Private ReadOnly _numeStereo As String() = {"Translatie Nord (m):", "Translatie Est (m):", "Rotatie (grade):", "Factor de scara:"}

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
        Me.ClientSize = New Size(400, 310)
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
        Dim lblStereo As New Label
        lblStereo.Text = "Transformare Stereo 30 Bucuresti -> Stereo 70:"
        lblStereo.SetBounds(10, 132, 380, 20)
        Me.Controls.Add(lblStereo)
        ' Lays out one label and spinner per parameter, 28 pixels apart; for example, row 3 sits
        ' at y = 158 + 84 = 242, above the buttons at 275.
        For i As Integer = 0 To 3
            Dim lbl As New Label
            lbl.Text = _numeStereo(i)
            lbl.SetBounds(10, 158 + 28 * i, 160, 20)
            _stereo(i).SetBounds(180, 155 + 28 * i, 150, 22)
            ' The two translations in metres get 3 decimals; the rotation and the scale factor get
            ' 9.
            _stereo(i).DecimalPlaces = If(i < 2, 3, 9)
            ' Load assigns the saved values directly, so they must lie within ±10,000,000 for the
            ' spinners to accept them.
            _stereo(i).Minimum = -10000000
            _stereo(i).Maximum = 10000000
            Me.Controls.AddRange(New Control() {lbl, _stereo(i)})
        Next
        cmdOk.SetBounds(200, 275, 90, 26)
        cmdCancel.Text = "Renunta"
        ' Only Cancel closes the dialog through DialogResult. OK has no DialogResult of its own,
        ' so cmdOk_Click can keep the dialog open.
        cmdCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        cmdCancel.SetBounds(300, 275, 90, 26)
        Me.Controls.AddRange(New Control() {lblNumar, nudNumarLucrare, lblDelimitatori, lstDelimitatori, cmdOk, cmdCancel})
        Me.AcceptButton = cmdOk
        Me.CancelButton = cmdCancel
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nudNumarLucrare.Value = _setari.NumarLucrare
        ' A separator is checked when the settings already contain it. Separators not in
        ' _separatori have no item, and OK drops them.
        For i As Integer = 0 To _separatori.Length - 1
            lstDelimitatori.SetItemChecked(i, _setari.Delimitatori.Contains(_separatori(i)))
        Next
        _stereo(0).Value = _setari.Stereo30TX
        _stereo(1).Value = _setari.Stereo30TY
        _stereo(2).Value = _setari.Stereo30Rotatie
        _stereo(3).Value = _setari.Stereo30Scara
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' At least one separator is required because the coordinate copy reads Delimitatori(0).
        If lstDelimitatori.CheckedIndices.Count = 0 Then
            MsgBox("Selectati cel putin un separator pentru coordonate.", MsgBoxStyle.Exclamation, "Setari")
            Exit Sub
        End If
        _setari.NumarLucrare = CInt(nudNumarLucrare.Value)
        _setari.Delimitatori.Clear()
        ' CheckedIndices come in list order, so the first checked item becomes Delimitatori(0).
        ' With Tab and ";" checked, copied points are written as "X<Tab>Y".
        For Each i As Integer In lstDelimitatori.CheckedIndices
            _setari.Delimitatori.Add(_separatori(i))
        Next
        _setari.Stereo30TX = _stereo(0).Value
        _setari.Stereo30TY = _stereo(1).Value
        _setari.Stereo30Rotatie = _stereo(2).Value
        _setari.Stereo30Scara = _stereo(3).Value
        ' The settings are written before DialogResult is set, so the caller sees OK only after
        ' the save.
        SaveSettings()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
