Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Anexe menu and Optiuni > Corectie proprietari.
    Private Sub FisaDeInterviuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FisaDeInterviuToolStripMenuItem.Click
        ' The data sheet is written from the open file's land.
        If _cgfile.Land.Rows.Count <= 0 Then
            ' If the open file has no land row, the handler stops here and the interview form is
            ' never created.
            MsgBox("Nu ati introdus nici un imobil", MsgBoxStyle.Critical, "Input incorect")
            Return
        End If
        ' Each menu item builds a new form instance and shows it modally over this form. Execution
        ' resumes here only after that form closes.
        Dim frmFisaInterviu As New frmFisaInterviu
        frmFisaInterviu.ShowDialog(Me)
    End Sub

    Private Sub IndexAlfabeticToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexAlfabeticToolStripMenuItem.Click
        Dim frmIndexAlfabetic As New frmIndexAlfabetic
        frmIndexAlfabetic.ShowDialog(Me)
    End Sub

    Private Sub RegistreCadastraleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistreCadastraleToolStripMenuItem.Click
        Dim frmRegistruCadastral As New frmRegistruCadastral
        frmRegistruCadastral.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' This handler follows the same pattern: a new correction form, shown modally over this one.
    ''' </summary>
    Private Sub btnCorectie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCorectie.Click
        Dim frmCorectiePJ As New frmCorectiePJ
        frmCorectiePJ.ShowDialog(Me)
    End Sub
End Class
