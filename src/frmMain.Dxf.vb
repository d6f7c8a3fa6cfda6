''' <summary>
''' DXF: an entity's contour exported and imported from lstEntities' menu, the whole immovable
''' exported from the menu of its fields' group.
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The points of the entity an entry of lstEntities names ("TEREN ..." or "C&lt;BUILDNO&gt; ..."),
    ''' ordered by POINTID as RepopulateGraphic reads them.
    ''' </summary>
    Private Function PuncteEntitate(ByVal intrare As String) As DataRow()
        Dim cod As String = Split(intrare, " ")(0)
        If cod = "TEREN" Then Return _cgfile.Points.Select("IMMOVABLEID=" & currentlandid, "POINTID")
        Dim cladire As CGXML.BuildingRow = _cgfile.Building.Select("LANDID=" & currentlandid & " AND BUILDNO=" & Mid(cod, 2))(0)
        Return _cgfile.Points.Select("BUILDINGID=" & cladire.BUILDINGID, "POINTID")
    End Function

    ''' <summary>
    ''' Writes the given entries of lstEntities to a DXF file the user names, each on the layer of
    ''' its code (TEREN, C1...).
    ''' </summary>
    Private Sub ExportaDXF(ByVal nume As String, ByVal intrari As IEnumerable)
        Dim straturi As New List(Of KeyValuePair(Of String, DataRow()))
        For Each intrare As String In intrari
            straturi.Add(New KeyValuePair(Of String, DataRow())(Split(intrare, " ")(0), PuncteEntitate(intrare)))
        Next
        Dim objFileDialog As New SaveFileDialog
        objFileDialog.FileName = nume & ".dxf"
        objFileDialog.Filter = "Fisier DXF (*.dxf)|*.dxf"
        If objFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then DXF.Scrie(objFileDialog.FileName, straturi)
    End Sub

    Private Sub ExportPolilinieInDXFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPolilinieInDXFToolStripMenuItem.Click
        If lstEntities.SelectedIndex < 0 Then
            MsgBox("Selectati o entitate din lista.", MsgBoxStyle.Information, "Export DXF")
            Exit Sub
        End If
        ExportaDXF(Split(lstEntities.Text, " ")(0), {lstEntities.Text})
    End Sub

    Private Sub mnuExportDXF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportDXF.Click
        If lstEntities.Items.Count > 0 Then ExportaDXF("Imobil " & txtCADGENNO.Text, lstEntities.Items)
    End Sub

    ''' <summary>
    ''' Puts the vertices of a DXF polyline into the coordinates grid of the selected entity and
    ''' enters edit mode, so that Salveaza stores them through its checks. Of several polylines the
    ''' user chooses; with more than one chosen the first is the contour and the others its holes,
    ''' each ring closed by a repeat of its first point.
    ''' </summary>
    Private Sub ImportPolilinieDinDXFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPolilinieDinDXFToolStripMenuItem.Click
        If lstEntities.SelectedIndex < 0 Then
            MsgBox("Selectati o entitate din lista.", MsgBoxStyle.Information, "Import DXF")
            Exit Sub
        End If
        Dim objFileDialog As New OpenFileDialog
        objFileDialog.Filter = "Fisier DXF (*.dxf)|*.dxf"
        If objFileDialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim polilinii As List(Of DXF.Polilinie)
        Try
            polilinii = DXF.Citeste(objFileDialog.FileName)
        Catch ex As Exception
            MsgBox("Fisierul DXF nu poate fi citit: " & ex.Message, MsgBoxStyle.Critical, "Import DXF")
            Exit Sub
        End Try
        If polilinii.Count = 0 Then
            MsgBox("Fisierul nu contine polilinii.", MsgBoxStyle.Information, "Import DXF")
            Exit Sub
        End If
        If polilinii.Count > 1 Then polilinii = AlegePolilinii(polilinii)
        If polilinii.Count = 0 Then Exit Sub

        EditeazaCoordonateToolStripMenuItem_Click(Me, New EventArgs)
        dgCoords.DataSource = Nothing
        dgCoords.Rows.Clear()
        For Each polilinie As DXF.Polilinie In polilinii
            If polilinii.Count > 1 Then polilinie.Puncte.Add(polilinie.Puncte(0))
            For Each p As PointGDI In polilinie.Puncte
                dgCoords.Rows.Add(Nothing, Format(p.X, "####00.000"), Format(p.Y, "####00.000"))
            Next
        Next
        ' Under Mono RowsAdded leaves the last row added without its number, which Salveaza reads.
        dgCoords_RowsAdded(dgCoords, Nothing)
    End Sub

    ''' <summary>
    ''' The polylines the user selects, in file order; none when the choice is closed.
    ''' </summary>
    Private Function AlegePolilinii(ByVal polilinii As List(Of DXF.Polilinie)) As List(Of DXF.Polilinie)
        Dim lista As New ListBox With {.Dock = DockStyle.Fill, .SelectionMode = SelectionMode.MultiExtended}
        lista.Items.AddRange(polilinii.ToArray)
        lista.SelectedIndex = 0
        Dim btOK As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Dock = DockStyle.Bottom}
        Dim alese As New List(Of DXF.Polilinie)
        Using frmAlege As New Form With {.Text = "Alegeti polilinia (mai multe: prima este conturul, celelalte golurile)", _
                                          .AcceptButton = btOK, .Size = New Size(520, 240), .StartPosition = FormStartPosition.CenterParent}
            frmAlege.Controls.AddRange({lista, btOK})
            If frmAlege.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then alese.AddRange(lista.SelectedItems.Cast(Of DXF.Polilinie))
        End Using
        Return alese
    End Function

End Class
