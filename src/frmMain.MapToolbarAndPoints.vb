' Handles the map toolbar, the entity menus and the live redrawing of an entity's outline while
' its coordinates are edited in the grid. The Select, Measure and Pan buttons act as one exclusive
' group that keeps VIEWMAP.ButtonIndex in step with their checked state, and the zoom buttons
' briefly change ButtonIndex and then restore it. The "Edit coordinates" menu item makes the grid
' editable, and dgCoords_RowValidated only redraws while the grid is in that state. Each redraw
' builds a PolygonGDI from the grid rows and replaces the matching land or building element in
' VIEWMAP.Elements, or adds it if none matches.
Imports System.Drawing.Drawing2D

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

  Private Sub btEditCommonParts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditCommonParts.Click
    ' Editing common parts needs a building, so an empty list and a missing selection each get
    ' their own message.
    If lstBuildings.Items.Count = 0 Then
      MsgBox("Adaugati o constructie pentru a putea edita partile comune aferente.", MsgBoxStyle.Information, "Editare parti comune")
    Else
      If lstBuildings.SelectedIndex = -1 Then
        MsgBox("Selectati o constructie din lista pentru a putea edita partile comune aferente.", MsgBoxStyle.Information, "Editare parti comune")
      Else
        Dim frmPartiComune As New frmPartiComune
        ' SelectedValue gives the dialog the building's ID, not its display text.
        frmPartiComune.currentBuildingID = lstBuildings.SelectedValue
        frmPartiComune.ShowDialog(Me)
        ' Common parts are reloaded only when the dialog closes with OK, so a cancelled edit
        ' leaves the list unchanged.
        If frmPartiComune.DialogResult = Windows.Forms.DialogResult.OK Then
          Me.PopulateCommonParts()
        End If
        ' ShowDialog does not dispose the form, so it is disposed here.
        frmPartiComune.Dispose()
      End If
    End If
  End Sub

#Region "Main Menu ToolBar"

  Private Sub btMapSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapSelect.Click
    ' Both branches do the same thing, so clicking Select always leaves Selection active and it
    ' cannot be unchecked.
    If Not Me.btMapSelect.Checked Then
      Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.Selection
      Me.VIEWMAP.ButtonSelect(0)
      Me.btMapSelect.Checked = True
      Me.btMapMeasure.Checked = False
      Me.btMapPan.Checked = False
    Else
      Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.Selection
      Me.VIEWMAP.ButtonSelect(0)
      Me.btMapSelect.Checked = True
      Me.btMapMeasure.Checked = False
      Me.btMapPan.Checked = False
    End If
  End Sub

  Private Sub btMapMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapMeasure.Click
    ' Measure toggles. Unchecked, it switches the map to Ruler and checks only itself. Checked, it
    ' falls back to Selection.
    If Not Me.btMapMeasure.Checked Then
      Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.Ruler
      Me.VIEWMAP.ButtonSelect(0)
      Me.btMapSelect.Checked = False
      Me.btMapMeasure.Checked = True
      Me.btMapPan.Checked = False
    Else
      Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.Selection
      Me.btMapSelect.Checked = True
      Me.btMapMeasure.Checked = False
      Me.btMapPan.Checked = False
    End If
  End Sub

  Private Sub btMapPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapPan.Click
    ' Pan toggles like Measure but never calls ButtonSelect. It only changes ButtonIndex.
    If Not Me.btMapPan.Checked Then
      Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.Pan
      Me.btMapSelect.Checked = False
      Me.btMapMeasure.Checked = False
      Me.btMapPan.Checked = True
    Else
      Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.Selection
      Me.btMapSelect.Checked = True
      Me.btMapMeasure.Checked = False
      Me.btMapPan.Checked = False
    End If
  End Sub

  Private Sub btMapZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapZoomIn.Click
    ' The current tool is saved and put back afterwards, so a one-shot zoom does not change which
    ' of Select, Measure or Pan stays active.
    Dim saveIndex As MapControl.ButtonsType = Me.VIEWMAP.ButtonIndex
    Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.ZoomIn
    Me.VIEWMAP.ButtonSelect(0)
    Me.VIEWMAP.ButtonIndex = saveIndex
  End Sub

  Private Sub btMapZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapZoomOut.Click
    Dim saveIndex As MapControl.ButtonsType = Me.VIEWMAP.ButtonIndex
    Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.ZoomOut
    Me.VIEWMAP.ButtonSelect(0)
    Me.VIEWMAP.ButtonIndex = saveIndex
  End Sub

  Private Sub btMapZoomExtent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMapZoomExtent.Click
    Dim saveIndex As MapControl.ButtonsType = Me.VIEWMAP.ButtonIndex
    Me.VIEWMAP.ButtonIndex = MapControl.ButtonsType.ZoomExtent
    Me.VIEWMAP.ButtonSelect(0)
    Me.VIEWMAP.ButtonIndex = saveIndex
  End Sub

  ''' <summary>
  ''' The map raises this event with text it has already formatted, so the label shows it exactly as
  ''' received.
  ''' </summary>
  Private Sub ViewMap_ShowCoordinates(ByVal value As String) Handles VIEWMAP.ShowCoordinates
    Me.lblCoordinatesValue.Text = value
  End Sub

  Private Sub ViewMap_ShowScale(ByVal value As String) Handles VIEWMAP.ShowScale
    Me.lblScaleValue.Text = value
  End Sub

  Private Sub tlbchkEntity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbchkEntity.CheckedChanged
    If Me.tlbchkEntity.Checked Then
      Me.VIEWMAP.ShowEntityName = True
    Else
      Me.VIEWMAP.ShowEntityName = False
    End If
  End Sub

  Private Sub tlbchkPoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbchkPoint.CheckedChanged
    If Me.tlbchkPoint.Checked Then
      Me.VIEWMAP.ShowPointNo = True
    Else
      Me.VIEWMAP.ShowPointNo = False
    End If
  End Sub

  Private Sub btAddEntity_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAddEntity.DropDownOpening
    ' A land entry can be added only while the entity list is empty, which allows at most one land
    ' per list.
    If Me.lstEntities.Items.Count = 0 Then
      Me.AdaugaTerenToolStripMenuItem.Enabled = True
    Else
      Me.AdaugaTerenToolStripMenuItem.Enabled = False
    End If
  End Sub

  Private Sub btEditEntity_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles btEditEntity.DropDownOpening
    If Me.lstEntities.Items.Count = 0 Then
      Me.EditeazaCoordonateToolStripMenuItem.Enabled = False
      Me.EditeazaDenumireToolStripMenuItem.Enabled = False
    End If

    ' These later checks override the empty-list block, since an empty list has SelectedIndex -1.
    ' Coordinates are editable for any selection. The name is editable only from index 1 on. For
    ' example, index 0 enables coordinates but not the name, and index 2 enables both.
    If Me.lstEntities.SelectedIndex > -1 Then
      Me.EditeazaCoordonateToolStripMenuItem.Enabled = True
    Else
      Me.EditeazaCoordonateToolStripMenuItem.Enabled = False
    End If

    If Me.lstEntities.SelectedIndex = 0 Then
      Me.EditeazaDenumireToolStripMenuItem.Enabled = False
    ElseIf Me.lstEntities.SelectedIndex < 0 Then
      Me.EditeazaDenumireToolStripMenuItem.Enabled = False
    Else
      Me.EditeazaDenumireToolStripMenuItem.Enabled = True
    End If

  End Sub

  Private Sub AdaugaTerenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdaugaTerenToolStripMenuItem.Click
    Me.PopulateElementsList(ModificationType.Add, ModificationEnum.Land)
  End Sub

  Private Sub EditeazaCoordonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditeazaCoordonateToolStripMenuItem.Click
    ' Makes the grid editable. dgCoords_RowValidated redraws the outline only while
    ' dgCoords.ReadOnly is False.
    Me.ReadOnlyGrid(False)
    ' The entity list and the add and edit buttons are locked while editing, so the selected
    ' entity cannot change under the grid. btExitEntity is shown, and the delete button is
    ' relabelled with the save text.
    Me.lstEntities.Enabled = False
    Me.btAddEntity.Enabled = False
    Me.btEditEntity.Enabled = False
    Me.btEditEntity.Visible = False
    Me.btExitEntity.Visible = True
    Me.btDelEntity.Text = ("Salveaza")
  End Sub

#End Region

#Region "Modify Entity Points"

  Private Sub dgCoords_RowValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCoords.RowValidated

    Dim isPolygon As Integer

    ' The flag is 1 only when the grid has rows and is not read-only. VB treats the nonzero
    ' Integer as True in the If below.
    If Me.dgCoords.Rows.Count > 0 Then
      If Me.dgCoords.ReadOnly = False Then
        isPolygon = 1
      Else
        isPolygon = 0
      End If
    Else
      isPolygon = 0
    End If

    If isPolygon Then 'được phép tạo đường bao thửa

      Dim polygon As New PolygonGDI
      Dim pts As New PointsGDI
      Dim Pt As PointGDI
      Dim IsLand As Boolean = True

      ' The blank new row at the bottom of the grid is skipped. Columns 0, 1 and 2 hold the point
      ' number, X and Y.
      For i As Integer = 0 To Me.dgCoords.Rows.Count() - 1
        If Not Me.dgCoords.Rows(i).IsNewRow Then
          Pt = New PointGDI()
          Pt.No = Me.dgCoords.Rows(i).Cells(0).Value.ToString()
          Pt.X = CType(Me.dgCoords.Rows(i).Cells(1).Value, Double)
          Pt.Y = CType(Me.dgCoords.Rows(i).Cells(2).Value, Double)
          pts.Add(Pt)
        End If
      Next


      polygon.Points = pts
      polygon.LineWidth = 2
      polygon.PointColor = Brushes.Blue
      polygon.HighLightColor = Color.Orange
      polygon.PointDiameter = 6
      polygon.ShowVertex = True

      ' Any selected list text that contains "TEREN" in any letter case is drawn as land.
      ' Everything else is treated as a building.
      If InStr(UCase(Me.lstEntities.SelectedItem.ToString), "TEREN") > 0 Then

        polygon.LineColor = Color.Green
        polygon.Name = "Teren"
        polygon.ID = Me.currentlandid
        polygon.Type = PolygonType.Teren
        polygon.IsNew = _cgfile.Land.FindByLANDID(Me.currentlandid).ISNEW

        Dim i As Integer
        ' The loop replaces the existing land element with the same ID.
        For i = 0 To Me.VIEWMAP.Elements.Count - 1
          If (CType(Me.VIEWMAP.Elements(i), PolygonGDI).Type = PolygonType.Teren) And _
           (CType(Me.VIEWMAP.Elements(i), PolygonGDI).ID = Me.currentlandid) Then

            Me.VIEWMAP.Elements(i) = polygon
            Exit For
          End If
        Next

        ' If the loop finishes without Exit For, i ends at Elements.Count. For example, with 3
        ' elements and no match, i becomes 3, which is greater than 2, so the polygon is added
        ' instead.
        If i > Me.VIEWMAP.Elements.Count - 1 Then
          Me.VIEWMAP.Elements.Add(polygon)
        End If
        Me.VIEWMAP.Refresh()
      Else

        polygon.LineColor = Color.Blue

        ' The building number is the list text up to its first space, with every "C" removed. For
        ' example, "C3 Casa" gives "C3 ", then "3 ". The filter then reads "LANDID=<id> AND
        ' BUILDNO=3 ", and the first matching row supplies BUILDINGID. If no row matches, indexing
        ' (0) throws.
        polygon.ID = CType(_cgfile.Building.Select("LANDID=" + Me.currentlandid.ToString + " AND BUILDNO=" + Replace(Strings.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ")), "C", ""))(0), CGXML.BuildingRow).BUILDINGID
        Dim IsLegal As Boolean = False

        polygon.Type = PolygonType.Cladire
        ' A building's IsNew flag is read from its land row, not from the building row.
        polygon.IsNew = _cgfile.Land.FindByLANDID(Me.currentlandid).ISNEW
        polygon.IsLegal = CType(_cgfile.Building.Select("LANDID=" + Me.currentlandid.ToString + " AND BUILDNO=" + Replace(Strings.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ")), "C", ""))(0), CGXML.BuildingRow).ISLEGAL


        Dim i As Integer
        ' The same lookup is repeated on each pass to match the building element by BUILDINGID.
        ' The i-past-end test then decides between replacing and adding, as in the land branch.
        For i = 0 To Me.VIEWMAP.Elements.Count - 1
          If (CType(Me.VIEWMAP.Elements(i), PolygonGDI).Type = PolygonType.Cladire) And _
           (CType(Me.VIEWMAP.Elements(i), PolygonGDI).ID = CType(_cgfile.Building.Select("LANDID=" + Me.currentlandid.ToString + " AND BUILDNO=" + Replace(Strings.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ")), "C", ""))(0), CGXML.BuildingRow).BUILDINGID) Then

            Me.VIEWMAP.Elements(i) = polygon
            Exit For
          End If
        Next

        If i > Me.VIEWMAP.Elements.Count - 1 Then
          Me.VIEWMAP.Elements.Add(polygon)
        End If
        Me.VIEWMAP.Refresh()
      End If
    End If

  End Sub

#End Region


End Class
