''' <summary>
''' Edits the common parts of one building: one BuildingCommonParts row for each checked type of
''' the COMMONPARTS dictionary.
''' </summary>
Public Class frmPartiComune
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set by the caller before the form loads, because both the Load filter and OK use it
    ''' to pick this building's rows.
    ''' </summary>
    Public currentBuildingID As Integer

    Friend WithEvents lstParti As New CheckedListBox
    Friend WithEvents cmdOk As New Button
    Friend WithEvents cmdCancel As New Button

    Public Sub New()
        Me.Text = "Parti comune"
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(320, 300)
        lstParti.SetBounds(10, 10, 300, 240)
        lstParti.CheckOnClick = True
        cmdOk.Text = "OK"
        cmdOk.SetBounds(120, 262, 90, 26)
        cmdCancel.Text = "Renunta"
        cmdCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        cmdCancel.SetBounds(220, 262, 90, 26)
        Me.Controls.AddRange(New Control() {lstParti, cmdOk, cmdCancel})
        Me.AcceptButton = cmdOk
        Me.CancelButton = cmdCancel
    End Sub

    Private Sub frmPartiComune_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only dictionary items with code COMMONPARTS are listed, sorted by item name, and each
        ' becomes one list entry that carries its item code as the value.
        For Each tip As DataRow In _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='COMMONPARTS'", "DICTIONARYITEMNAME")
            Dim cod As String = tip.Item("DICTIONARYITEMCODE").ToString
            ' An entry starts checked when the building already has at least one row of that type,
            ' so the list opens showing the saved state.
            lstParti.Items.Add(New NameValue(tip.Item("DICTIONARYITEMNAME").ToString, cod), _
                _cgfile.BuildingCommonParts.Select("BUILDINGID=" & currentBuildingID & " AND COMMONPARTTYPE='" & cod & "'").Length > 0)
        Next
    End Sub

    ''' <summary>
    ''' Adds the rows of the newly checked types and removes those of the unchecked ones.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        For i As Integer = 0 To lstParti.Items.Count - 1
            Dim cod As String = CStr(CType(lstParti.Items(i), NameValue).Value)
            Dim randuri As DataRow() = _cgfile.BuildingCommonParts.Select("BUILDINGID=" & currentBuildingID & " AND COMMONPARTTYPE='" & cod & "'")
            ' A checked type that already has a row is left alone, so pressing OK again never adds
            ' a second row for the same type.
            If lstParti.GetItemChecked(i) AndAlso randuri.Length = 0 Then
                _cgfile.BuildingCommonParts.AddBuildingCommonPartsRow(_cgfile.Building.FindByBUILDINGID(currentBuildingID), cod)
            ElseIf Not lstParti.GetItemChecked(i) Then
                For Each r As DataRow In randuri
                    _cgfile.BuildingCommonParts.RemoveBuildingCommonPartsRow(r)
                Next
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
