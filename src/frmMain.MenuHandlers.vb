Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Entitati"

    ''' <summary>
    ''' A building needs the land: the building dialog adds it, then its coordinates are opened
    ''' for editing.
    ''' </summary>
    Private Sub AdaugaConstructieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugaConstructieToolStripMenuItem.Click
        If _cgfile.Land.Rows.Count = 0 Then
            MsgBox("Adaugati terenul pentru a putea adauga constructii.", MsgBoxStyle.Information, "Adaugare constructie")
            Exit Sub
        End If
        btAddBuilding_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Edits the building selected in the entity list ("C" and BUILDNO before the first space) and
    ''' keeps it selected under its new name.
    ''' </summary>
    Private Sub EditeazaDenumireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditeazaDenumireToolStripMenuItem.Click
        Dim frmConstructie As New frmConstructie
        frmConstructie.currentBuilding = _cgfile.Building.Select("LANDID=" & currentlandid & " AND BUILDNO=" & Replace(Split(lstEntities.Text, " ")(0), "C", ""))(0)
        If frmConstructie.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            PopulateElementsList(ModificationType.Edit, ModificationEnum.Building)
            lstEntities.SelectedIndex = lstEntities.FindString("C" & frmConstructie.currentBuilding.BUILDNO & " ")
        End If
        Validatefile()
    End Sub

    Private Sub lstBuildings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstBuildings.SelectedIndexChanged
        PopulateIndUnits()
        PopulateCommonParts()
    End Sub

    Private Sub dgIndividualUnit_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgIndividualUnit.DataError
        dgIndividualUnit.ShowRowErrors = True
        dgIndividualUnit.ShowCellErrors = True
        ' The grid only shows the units; a value it cannot show, such as a quota type missing
        ' from the dictionary, stays blank instead of raising the grid's own error dialog.
        e.Cancel = True
    End Sub

#End Region

#Region "Total Sup. din Acte"

    ''' <summary>
    ''' Digits, Delete, Backspace and the decimal keys pass; any other key, or one with Shift, is
    ''' refused in KeyPress.
    ''' </summary>
    Private Sub txtLegalArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLegalParcelsArea.KeyDown, txtLegalBuildingsArea.KeyDown
        booInputIncorect = Not ((e.KeyCode >= Keys.PrintScreen And e.KeyCode <= Keys.D9) Or _
               (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) _
               Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back) _
               Or (e.KeyCode = Keys.Decimal) Or (e.KeyCode = Keys.OemPeriod)) _
               Or e.Shift = True
    End Sub

    Private Sub txtLegalArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegalParcelsArea.KeyPress, txtLegalBuildingsArea.KeyPress
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If booInputIncorect = True Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub

    ''' <summary>
    ''' The box's number goes to the land's PARCELLEGALAREA or BUILDINGLEGALAREA; an empty box
    ''' clears it, text that is not a number yet leaves it as it was.
    ''' </summary>
    Private Sub txtLegalArea_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLegalParcelsArea.KeyUp, txtLegalBuildingsArea.KeyUp, txtLegalBuildingsArea.Leave
        Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
        Dim coloana As String = If(sender Is txtLegalParcelsArea, "PARCELLEGALAREA", "BUILDINGLEGALAREA")
        If Trim(sender.Text) = "" Then
            land(coloana) = DBNull.Value
        ElseIf IsNumeric(sender.Text) Then
            land(coloana) = CDbl(sender.Text)
        End If
    End Sub

#End Region

#Region "Coordonate"

    Private Sub mnuInserareCoord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInserareCoord.Click
        dgCoords_KeyUp(dgCoords, New KeyEventArgs(Keys.Control Or Keys.V))
    End Sub

    ''' <summary>
    ''' The points as lines "X&lt;separator&gt;Y" ending in CR LF, with the first separator of the
    ''' settings: the form the paste reads back.
    ''' </summary>
    Private Sub mnuCopiazaCoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopiazaCoor.Click
        Dim lista As String = ""
        For Each r As DataGridViewRow In dgCoords.Rows
            If Not r.IsNewRow Then lista &= r.Cells(1).Value & _setari.Delimitatori(0) & r.Cells(2).Value & vbCrLf
        Next
        If lista <> "" Then System.Windows.Forms.Clipboard.SetText(lista)
    End Sub

    Private Sub mnuStergePctCoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStergePctCoor.Click
        If dgCoords.CurrentRow IsNot Nothing AndAlso Not dgCoords.CurrentRow.IsNewRow Then dgCoords.Rows.Remove(dgCoords.CurrentRow)
    End Sub

#End Region

#Region "Harta"

    ''' <summary>
    ''' The map element of the entity selected in lstEntities: "TEREN ..." is the land "Teren",
    ''' "C1 ..." the building "C1". Nothing when none is selected.
    ''' </summary>
    Private Function ElementSelectat() As PolygonGDI
        If lstEntities.SelectedIndex < 0 Then Return Nothing
        Return VIEWMAP.Elements.Find(Function(el) UCase(el.Name) = UCase(Split(lstEntities.Text, " ")(0)))
    End Function

    Private Sub mnuFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilter.Click
        Dim element As PolygonGDI = ElementSelectat()
        If element Is Nothing Then Exit Sub
        For Each el As PolygonGDI In VIEWMAP.Elements
            el.SingleVisible = el Is element
        Next
        VIEWMAP.Filtered = True
        tlbCleanFilter.Enabled = True
        VIEWMAP.Refresh()
    End Sub

    ''' <summary>
    ''' Selecteaza marks the entity on the map; Selecteaza si Centreaza also centres the view on it.
    ''' </summary>
    Private Sub mnuSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelect.Click, mnuSelectZoom.Click
        Dim element As PolygonGDI = ElementSelectat()
        If element Is Nothing Then Exit Sub
        For Each el As PolygonGDI In VIEWMAP.Elements
            el.Selected = el Is element
        Next
        tlbCleanSelection.Enabled = True
        If sender Is mnuSelectZoom AndAlso element.Points.PointsCount > 0 Then VIEWMAP.CenterOn(element.CenterofPolygon.X, element.CenterofPolygon.Y)
        VIEWMAP.Refresh()
    End Sub

    Private Sub tlbCleanFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbCleanFilter.Click
        For Each el As PolygonGDI In VIEWMAP.Elements
            el.SingleVisible = False
        Next
        VIEWMAP.Filtered = False
        tlbCleanFilter.Enabled = False
        VIEWMAP.Refresh()
    End Sub

    Private Sub tlbCleanSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbCleanSelection.Click
        For Each el As PolygonGDI In VIEWMAP.Elements
            el.Selected = False
        Next
        tlbCleanSelection.Enabled = False
        VIEWMAP.Refresh()
    End Sub

    Private Sub tlbchkTopology_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbchkTopology.CheckStateChanged
        VIEWMAP.ShowErrors = tlbchkTopology.Checked
        VIEWMAP.Refresh()
    End Sub

    ''' <summary>
    ''' Moves every point from Stereo 1930 (Bucharest) to Stereo 70 with the parameters of the
    ''' settings; a second run would move them again.
    ''' </summary>
    Private Sub Stereo30BucurestiStereo1970RomaniaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Click
        If MsgBox("Transformati coordonatele tuturor punctelor din Stereo 30 Bucuresti in Stereo 70?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Transformare coordonate") <> MsgBoxResult.Yes Then Exit Sub
        Dim i As Integer
        For i = 0 To _cgfile.Points.Rows.Count - 1
            _setari.Stereo30In70(_cgfile.Points(i).X, _cgfile.Points(i).Y)
        Next
        RefreshAll()
    End Sub

    ''' <summary>
    ''' The Stereo 1930 conversion is offered for a land in Bucharest (county 403), as EditAddress
    ''' decides it after an address edit.
    ''' </summary>
    Private Function InBucuresti() As Boolean
        Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
        If land Is Nothing OrElse land.IsADDRESSIDNull OrElse _cgfile.Address.FindByADDRESSID(land.ADDRESSID) Is Nothing Then Return False
        Return _nomenclator.Tables("Admin").Select("COUNTYID=403 AND SIRUTA=" & Val(_cgfile.Address.FindByADDRESSID(land.ADDRESSID).SIRSUP)).Length > 0
    End Function

#End Region

#Region "Validare, ajutor, extras"

    Private Sub ValidareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidareToolStripMenuItem.Click, tlbVerify.Click, lblInfoStatus.Click
        Dim frmVerifica As New frmSalvare()
        frmVerifica.CGFILE = _cgfile
        frmVerifica.ShowDialog(Me)
    End Sub

    Private Sub AjutorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AjutorToolStripMenuItem1.Click
        Help.ShowHelp(Me, "Help\Generare CG.chm", HelpNavigator.TopicId, 1)
    End Sub

    Private Sub InformatiiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformatiiToolStripMenuItem1.Click
        MsgBox(Application.ProductName & " versiunea " & Application.ProductVersion, MsgBoxStyle.Information, "Informatii versiune")
    End Sub

    Private Sub btnRefreshExtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshExtras.Click
        webViewExtras.DocumentText = "<pre>" & System.Net.WebUtility.HtmlEncode(_cgfile.GetXml()) & "</pre>"
    End Sub

#End Region

End Class
