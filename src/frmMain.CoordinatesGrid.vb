' Handles the coordinates grid used to enter, edit, paste and delete the contour points of the
' selected land or building entity. The delete button has two modes, chosen by its caption: as
' "Salveaza" it validates the grid, replaces the entity's rows in _cgfile.Points and rebuilds its
' polygon on VIEWMAP; as "Sterge" it removes the stored points after confirmation. Whether the
' entity is land or a building is decided each time by looking for "TEREN" in the selected list
' text. The row handlers keep column 0 numbered by position. The exit button leaves edit mode
' without writing the grid back.
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Add / Edit / Delete Entities "

    ''' <summary>
    ''' Save checks run in order and each one exits without changing _cgfile: enough rows,
    ''' coordinate range, non-zero area, then an optional warning about consecutive duplicates.
    ''' </summary>
    Private Sub btDeleteEntity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelEntity.Click
        If Me.btDelEntity.Text = "Salveaza" Then
            'save entity Layer

            If dgCoords.Rows.Count <= 2 Then
                ' The count checked is the grid's row count, so the grid must hold more than two
                ' rows to pass.
                MsgBox("Ati introdus doar doua puncte de coordonate pentru entitatea " & lstEntities.SelectedItem & _
                       ". Introduceþi minim trei puncte pe contur", MsgBoxStyle.Critical, "Introducere\Editare coordonate")
                Exit Sub
            End If

            ' Rows whose point number in column 0 is empty are not range-checked. Both X (column
            ' 1) and Y (column 2) must lie within 100000..1200000 inclusive.
            For Each r As DataGridViewRow In dgCoords.Rows
                If Not r.Cells(0).Value Is Nothing Then
                    If Not (r.Cells(1).Value >= 100000 AndAlso r.Cells(1).Value <= 1200000) OrElse _
                        Not (r.Cells(2).Value >= 100000 AndAlso r.Cells(2).Value <= 1200000) Then
                        MsgBox("Coordonatele introduse pentru aceasta entitate grafica sunt in afara domeniului de definire al Romaniei", _
                                MsgBoxStyle.Critical, "Input incorect")
                        Exit Sub
                    End If
                End If
            Next

            ' X values and Y values are collected into two parallel lists, in grid order, for
            ' Area.
            Dim pointsarray As New ArrayList
            Dim valuesarray As New ArrayList
            For i As Integer = 0 To dgCoords.Rows.Count - 1
                If Not dgCoords.Rows(i).IsNewRow Then
                    pointsarray.Add(dgCoords.Rows.Item(i).Cells(1).Value)
                    valuesarray.Add(dgCoords.Rows.Item(i).Cells(2).Value)
                End If
            Next
            ' A rounded area of 0 is treated as collinear points, so saving is refused.
            If Round(Area(pointsarray, valuesarray), 0) = 0 Then
                MsgBox("Punctele introduse sunt coliniare! Verificati coordonatele introduse sau mai adaugati altele noi.", _
                       MsgBoxStyle.Critical, "Introducere\Editare coordonate")
                Exit Sub
            End If
            'checking for identical
            Dim iss As Boolean = False
            ' Only adjacent rows are compared, so identical points that are not next to each other
            ' are not reported. The first match is enough to ask the question.
            For i As Integer = 0 To dgCoords.Rows.Count - 1
                If Not dgCoords.Rows(i).IsNewRow Then
                    If i <> dgCoords.Rows.Count - 1 Then
                        If dgCoords.Rows(i).Cells(1).Value = dgCoords.Rows(i + 1).Cells(1).Value And _
                            dgCoords.Rows(i).Cells(2).Value = dgCoords.Rows(i + 1).Cells(2).Value Then
                            iss = True
                            Exit For
                        End If
                    End If
                End If
            Next
            If iss Then
                Dim resultym As MsgBoxResult = _
                    MsgBox("In punctele introduse exista serii consecutive identice. Corectati coordonatele introduse. " & _
                           "Unul dintre punctele identice nu se va salva. " & _
                           "Continuati salvarea ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Introducere\Editare coordonate")
                If resultym = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            'checking if building elem exists
            Me.btDelEntity.Text = "Sterge"
            ReadOnlyGrid(True)
            ' The first word of the selected entry is kept so the same entity can be reselected at
            ' the end, after PopulateElementsList has rebuilt the list.
            Dim str As String = Split(Me.lstEntities.Text, " ")(0)
            If Me.dgCoords.Rows.Count > 0 Then

                Dim buildelement As New PolygonGDI
                Dim pts As New PointsGDI

                ' Before the grid rows are written, every stored point of the entity is removed,
                ' so saving replaces the contour rather than appending to it. Land points are
                ' keyed by IMMOVABLEID = currentlandid.
                If InStr(UCase(Me.lstEntities.SelectedItem.ToString()), "TEREN") > 0 Then
                    'it's land
                    Dim points() As CGXML.PointsRow = _
                       _cgfile.Points.Select("IMMOVABLEID = " & Me.currentlandid)
                    For i As Integer = 0 To points.Length - 1
                        _cgfile.Points.Rows.Remove(points(i))
                    Next
                Else

                    ' Building points are keyed by BUILDINGID, found from the first Building row
                    ' matching LANDID and BUILDNO. BUILDNO is the list text before the first space
                    ' with every "C" removed, so an entry starting "C3 " gives BUILDNO=3.
                    Dim points() As CGXML.PointsRow = _
                                  _cgfile.Points.Select("BUILDINGID = " & CStr( _
                                      CType(_cgfile.Building.Select("LANDID=" & Me.currentlandid & _
                                      " AND BUILDNO=" & Replace(Microsoft.VisualBasic.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ") - 1), "C", ""))(0), CGXML.BuildingRow).BUILDINGID))
                    For i As Integer = 0 To points.Length - 1
                        _cgfile.Points.Rows.Remove(points(i))
                    Next

                End If

                ' Rows are rewritten in grid order. A row equal in X and Y to the next row is
                ' skipped, so of a run A, A, B only the second A and B are saved, which is the
                ' point the earlier question said would be dropped.
                For i As Integer = 0 To Me.dgCoords.Rows.Count - 1
                    If Not Me.dgCoords.Rows(i).IsNewRow Then

                        iss = False
                        If i <> Me.dgCoords.Rows.Count - 1 Then
                            If Me.dgCoords.Rows(i).Cells(1).Value = Me.dgCoords.Rows(i + 1).Cells(1).Value And _
                                Me.dgCoords.Rows(i).Cells(2).Value = Me.dgCoords.Rows(i + 1).Cells(2).Value Then
                                iss = True
                            End If
                        End If

                        If Not iss Then

                            Dim _row As CGXML.PointsRow = _cgfile.Points.NewPointsRow

                            ' The same values feed both the PointsRow and the PointGDI, so the
                            ' stored points and the drawn polygon match.
                            Dim _p As New PointGDI
                            _p.No = Me.dgCoords.Rows(i).Cells(0).Value.ToString()
                            _p.X = Me.dgCoords.Rows(i).Cells(1).Value
                            _p.Y = Me.dgCoords.Rows(i).Cells(2).Value

                            pts.Add(_p)

                            If InStr(UCase(Me.lstEntities.SelectedItem.ToString()), "TEREN") > 0 Then
                                _row.IMMOVABLEID = Me.currentlandid
                            Else
                                _row.BUILDINGID = _
                                               CType(_cgfile.Building.Select("LANDID=" & Me.currentlandid & _
                                               " AND BUILDNO=" & Replace(Microsoft.VisualBasic.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ") - 1), "C", ""))(0), CGXML.BuildingRow).BUILDINGID

                            End If

                            _row.NO = _p.No
                            _row.X = _p.X
                            _row.Y = _p.Y

                            _cgfile.Points.AddPointsRow(_row)
                        End If
                    End If
                Next


                ' The rebuilt polygon takes only the points that were saved, with vertices shown.
                buildelement.Points = pts
                buildelement.LineWidth = 2
                buildelement.PointColor = Brushes.Blue
                buildelement.HighLightColor = Color.Orange
                buildelement.PointDiameter = 6
                buildelement.ShowVertex = True

                If InStr(UCase(Me.lstEntities.SelectedItem.ToString()), "TEREN") > 0 Then
                    buildelement.LineColor = Color.Green
                    buildelement.Name = "Teren"
                    buildelement.ID = Me.currentlandid
                    buildelement.Type = PolygonType.Teren
                    ' IsNew comes from the Land row for both land and building polygons.
                    buildelement.IsNew = _cgfile.Land.FindByLANDID(Me.currentlandid).ISNEW
                    ' After a For loop that finds nothing, xi equals Elements.Count, so the test
                    ' below adds the polygon. On a match, Exit For leaves xi in range and the
                    ' existing element is replaced. With an empty Elements the loop is skipped, xi
                    ' stays 0, and 0 > -1 also adds it.
                    Dim xi As Integer = 0
                    For xi = 0 To VIEWMAP.Elements.Count - 1
                        If ((CType(VIEWMAP.Elements(xi), PolygonGDI).Type = PolygonType.Teren) And _
                            CType(VIEWMAP.Elements(xi), PolygonGDI).ID = currentlandid) Then
                            VIEWMAP.Elements(xi) = buildelement
                            Exit For
                        End If
                    Next
                    If xi > VIEWMAP.Elements.Count - 1 Then
                        VIEWMAP.Elements.Add(buildelement)
                    End If
                    ' The land's MEASUREDAREA is set from the new polygon's area, rounded to whole
                    ' units.
                    _cgfile.Land.FindByLANDID(Me.currentlandid).MEASUREDAREA = Math.Round(buildelement.Area, 0)
                    VIEWMAP.SetTransform()
                Else
                    buildelement.LineColor = Color.Blue
                    ' The building's ID, IsLegal and the match on VIEWMAP all come from the same
                    ' Building lookup as above.
                    buildelement.ID = CType(_cgfile.Building.Select("LANDID=" & Me.currentlandid & _
                                           " AND BUILDNO=" & Replace(Microsoft.VisualBasic.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ") - 1), "C", ""))(0), CGXML.BuildingRow).BUILDINGID
                    Dim cpt As Boolean = False 'internal cadastral point already updated
                    buildelement.Type = PolygonType.Cladire
                    buildelement.IsNew = _cgfile.Land.FindByLANDID(Me.currentlandid).ISNEW
                    buildelement.IsLegal = CType(_cgfile.Building.Select("LANDID=" & Me.currentlandid & _
                        " AND BUILDNO=" & Replace(Microsoft.VisualBasic.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ") - 1), "C", ""))(0), CGXML.BuildingRow).ISLEGAL

                    ' Same find-or-add logic as for land, matching on building type and
                    ' BUILDINGID.
                    Dim xi As Integer = 0
                    For xi = 0 To VIEWMAP.Elements.Count - 1
                        If ((CType(VIEWMAP.Elements(xi), PolygonGDI).Type = PolygonType.Cladire) And _
                            CType(VIEWMAP.Elements(xi), PolygonGDI).ID = CType(_cgfile.Building.Select("LANDID=" & Me.currentlandid & _
                            " AND BUILDNO=" & Replace(Microsoft.VisualBasic.Left(Me.lstEntities.SelectedItem, InStr(Me.lstEntities.SelectedItem, " ") - 1), "C", ""))(0), CGXML.BuildingRow).BUILDINGID) Then
                            VIEWMAP.Elements(xi) = buildelement
                            Exit For
                        End If
                    Next
                    If xi > VIEWMAP.Elements.Count - 1 Then
                        VIEWMAP.Elements.Add(buildelement)
                    End If
                    VIEWMAP.SetTransform()
                    PopulateElementsList([ModificationType].Edit, [frmMain].ModificationEnum.Points)
                End If

            End If

            ' Whatever the branch, saving ends by making the grid read-only, re-enabling the list
            ' and the add and edit buttons, and hiding the exit button. The caption was already
            ' set to "Sterge" above.
            ReadOnlyGrid(True)
            Me.lstEntities.Enabled = True
            Me.btAddEntity.Enabled = True
            Me.btEditEntity.Enabled = True
            Me.btEditEntity.Visible = True
            Me.btExitEntity.Visible = False
            PopulateElementsList([ModificationType].Edit, [frmMain].ModificationEnum.Points)


            ' FindString returns the first entry that begins with the saved word, or -1, which
            ' leaves nothing selected.
            Me.lstEntities.SelectedIndex = Me.lstEntities.FindString(str)

        ElseIf Me.btDelEntity.Text = "Sterge" Then
            'delete the entity graphic coordinates
            If Me.lstEntities.Items.Count = 0 Then
                ' Deleting needs a selected entity. With an empty list or no selection, nothing
                ' happens.
                Exit Sub
            End If
            If Me.lstEntities.SelectedIndex < 0 Then
                Exit Sub
            End If

            If InStr(UCase(Me.lstEntities.SelectedItem.ToString()), "TEREN") > 0 Then

                Dim ret As MsgBoxResult = _
                    MsgBox("Sunteti sigur ca vreti sa stergeti coordonatele asociate terenului ?", _
                           MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Informatie")

                If ret = MsgBoxResult.Yes Then

                    ' Land deletion removes every point row with IMMOVABLEID = currentlandid, and
                    ' leaves the Land row itself in place.
                    Dim points() As CGXML.PointsRow = _
                              _cgfile.Points.Select("IMMOVABLEID = " & Me.currentlandid)
                    For i As Integer = 0 To points.Length - 1
                        _cgfile.Points.Rows.Remove(points(i))
                    Next

                    PopulateElementsList([ModificationType].Delete, [frmMain].ModificationEnum.Points)
                    VIEWMAP.Invalidate()
                End If
            Else

                Dim ret As MsgBoxResult = _
                       MsgBox("Sunteti sigur ca vreti sa stergeti coordonatele constructiei " & Me.lstEntities.Text & " ?", _
                              MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Informatie")

                If ret = MsgBoxResult.Yes Then

                    ' The same BUILDNO rule as in saving is used, so the caption must start with
                    ' the building code followed by a space.
                    Dim quer As String = "LANDID=" & Me.currentlandid & _
                        " AND BUILDNO=" & Replace(Microsoft.VisualBasic.Left(Me.lstEntities.SelectedItem, _
                        InStr(Me.lstEntities.SelectedItem, " ") - 1), "C", "")

                    Dim _row As CGXML.BuildingRow = _cgfile.Building.Select(quer)(0)
                    If Not _row Is Nothing Then

                        'construction on terrain
                        Dim rows() As DataRow = _cgfile.Points.Select(("BUILDINGID=" & _row.BUILDINGID))
                        For i As Integer = 0 To rows.Length - 1
                            Dim r As DataRow = rows(i)
                            _cgfile.Points.RemovePointsRow(r)
                        Next

                        PopulateElementsList([ModificationType].Delete, [frmMain].ModificationEnum.Points)
                        VIEWMAP.Invalidate()
                    End If

                End If

            End If

        End If
        ' The map is repainted and the file revalidated after either mode, including when a
        ' confirmation was answered No.
        Me.VIEWMAP.Refresh()
        Validatefile()
    End Sub

    ''' <summary>
    ''' X is column 1 and Y is column 2. The message names the point by its number in column 0 of
    ''' the same row.
    ''' </summary>
    Private Sub dgCoords_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgCoords.DataError
        dgCoords.ShowRowErrors = True
        dgCoords.ShowCellErrors = True
        If e.ColumnIndex = 1 Then
            MsgBox("Valoarea introdusa pentru coordonata X a punctului " & Me.dgCoords.Rows(e.RowIndex).Cells(0).Value & " nu este o valoare numerica.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Informatie")
        ElseIf e.ColumnIndex = 2 Then
            MsgBox("Valoarea introdusa pentru coordonata Y a punctului " & Me.dgCoords.Rows(e.RowIndex).Cells(0).Value & " nu este o valoare numerica.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Informatie")
        End If

        ' Setting Cancel marks the failed operation as cancelled, so the user sees the message and
        ' the exception is not raised further.
        e.Cancel = True
    End Sub

    Private Sub dgCoords_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgCoords.KeyUp
        Try
            ' Ctrl+V is handled only while the grid is editable and the clipboard holds text. F2
            ' is checked separately below.
            If e.Control = True And e.KeyCode = Keys.V Then ' asign the special function as pasting
                If Not dgCoords.ReadOnly Then
                    If System.Windows.Forms.Clipboard.ContainsText() Then
                        Dim CurrentRow As Integer

                        Dim CopyStr As String = System.Windows.Forms.Clipboard.GetText()
                        'pentru fiecare rand de tabel in string
                        CurrentRow = dgCoords.CurrentRow.Index
                        ' The existing rows are snapshotted as text before the grid is cleared.
                        ' Every non-empty cell, the point number included, passes through CDbl and
                        ' the format, so 500000.5 becomes "500000.500" and point number 1 becomes
                        ' "1.000".
                        Dim oArray As New ArrayList
                        For i As Integer = 0 To dgCoords.Rows.Count - 1
                            If Not dgCoords.Rows(i).IsNewRow Then
                                Dim line(dgCoords.ColumnCount) As String
                                For j As Integer = 0 To dgCoords.ColumnCount - 1
                                    If dgCoords.Rows(i).Cells(j).Value Is Nothing Then
                                        line(j) = Nothing
                                    Else
                                        line(j) = Format(CDbl(dgCoords.Rows(i).Cells(j).Value), "#####0.000")
                                    End If
                                Next
                                oArray.Add(line)
                            End If
                        Next

                        ' Only multi-line text is pasted, since the clipboard must contain a
                        ' carriage return. Lines are split on CR LF.
                        If InStr(CopyStr, vbCr) > 0 Then
                            Dim rows() As String = Split(CopyStr, vbCrLf)
                            Dim cols() As String
                            Dim delim As String = ""


                            ' The data source is detached first because Rows.Clear is not allowed
                            ' on a data-bound grid. The snapshot is then added back.
                            dgCoords.DataSource = Nothing
                            dgCoords.Rows.Clear()

                            For i As Integer = 0 To oArray.Count - 1
                                cols = oArray(i)
                                dgCoords.Rows.Add(cols)
                            Next

                            For i As Integer = 0 To rows.Length - 1
                                ' Blank lines are skipped. The delimiter is chosen once, as the
                                ' first entry of _setari.Delimitatori found in the first line that
                                ' contains one, and is used for every later line. Lines before
                                ' that point that contain none are dropped.
                                If Not Trim(rows(i)) = "" Then
                                    If delim = "" Then
                                        For Each s As String In _setari.Delimitatori
                                            If InStr(rows(i), s) > 0 Then
                                                Dim temp As String() = Split(rows(i), s)
                                                Dim colsarray As New ArrayList
                                                For x As Integer = 0 To temp.Length - 1
                                                    ' Empty pieces are discarded, so repeated delimiters
                                                    ' collapse. With ";" the line "500000.1;;400000.2"
                                                    ' still gives two values.
                                                    If Not temp(x) = "" Then
                                                        colsarray.Add(temp(x))
                                                    End If
                                                Next

                                                ' Only the first two pieces are used, as X into
                                                ' column 1 and Y into column 2. Column 0 is left
                                                ' empty and is filled by the renumbering handler.
                                                Dim col(2) As String
                                                For x As Integer = 0 To colsarray.Count - 1
                                                    If x < 2 Then
                                                        col(1 + x) = colsarray(x)
                                                    End If
                                                Next
                                                ' Pasted lines are inserted at the row that was
                                                ' current, and CurrentRow advances so they stay in
                                                ' clipboard order ahead of that row.
                                                dgCoords.Rows.Insert(CurrentRow, col)
                                                CurrentRow = CurrentRow + 1
                                                delim = s
                                                Exit For
                                            End If
                                        Next
                                    Else
                                        Dim temp As String() = Split(rows(i), delim)
                                        Dim colsarray As New ArrayList
                                        For x As Integer = 0 To temp.Length - 1
                                            ' A later line without the chosen delimiter yields one
                                            ' piece, which lands in X with Y left empty.
                                            If Not temp(x) = "" Then colsarray.Add(temp(x))
                                        Next

                                        Dim col(2) As String
                                        For x As Integer = 0 To colsarray.Count - 1
                                            If x < 2 Then
                                                col(1 + x) = colsarray(x)
                                            End If
                                        Next
                                        dgCoords.Rows.Insert(CurrentRow, col)
                                        CurrentRow = CurrentRow + 1
                                    End If
                                End If
                            Next

                        End If
                    End If
                End If
            End If
            If e.KeyCode = Keys.F2 Then
                ' F2 appends an empty row, which the RowsAdded handler then numbers.
                Me.dgCoords.Rows.Add()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Under Mono EditOnKeystroke begins an edit on the Ctrl key too, and the edit box then takes
    ''' the KeyUp of Ctrl+V. As on Windows, Ctrl begins no edit.
    ''' </summary>
    Private Sub dgCoords_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgCoords.CellBeginEdit
        If ModifierKeys = Keys.Control Then e.Cancel = True
    End Sub

    Private Sub dgCoords_RowsAdded(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgCoords.RowsAdded, dgCoords.UserAddedRow
        ' Numbers are always positional, 1..n over the rows that are not the entry row, so adding
        ' or removing any row renumbers every point and overwrites typed numbers.
        ' Under Mono a row typed into the entry row raises only UserAddedRow.
        For i As Integer = 0 To Me.dgCoords.RowCount - 1
            If Not Me.dgCoords.Rows(i).IsNewRow Then Me.dgCoords.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Deleting rows renumbers the rest by position: removing row 2 of four turns old points 3 and
    ''' 4 into 2 and 3.
    ''' </summary>
    Private Sub dgCoords_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgCoords.RowsRemoved
        For i As Integer = 0 To Me.dgCoords.RowCount - 1
            If Not Me.dgCoords.Rows(i).IsNewRow Then Me.dgCoords.Rows(i).Cells(0).Value = i + 1
        Next
    End Sub

#End Region

    Private Sub btExitEntity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExitEntity.Click

        ' If the pending cell edit cannot be committed, for example after a non-numeric value
        ' raises DataError, the form stays in edit mode.
        If Not Me.dgCoords.CommitEdit(DataGridViewDataErrorContexts.Commit) Then
            Exit Sub
        End If

        ' Leaving edit mode restores the same controls as after a save, but writes nothing from
        ' the grid into _cgfile. The entity is then reselected by the first word of its list text.
        Dim str As String = Split(Me.lstEntities.Text, " ")(0)

        ReadOnlyGrid(True)

        Me.lstEntities.Enabled = True

        Me.btAddEntity.Enabled = True
        Me.btEditEntity.Enabled = True
        Me.btEditEntity.Visible = True
        Me.btExitEntity.Visible = False
        Me.btDelEntity.Text = "Sterge"

        Me.lstEntities.SelectedIndex = Me.lstEntities.FindString(str)
        Validatefile()
    End Sub

End Class
