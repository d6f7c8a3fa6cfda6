' Event handlers and helpers on the main form edit the in-memory dataset `_cgfile`, which holds
' one land record and its parcels, buildings, individual units, common parts, points and
' addresses. Add and edit handlers open a modal dialog and act only on an OK result: they add the
' dialog's row or rely on it having edited the row it was given, then refresh the affected list,
' and most of them also call `Validatefile`. Deletion cascades by hand: `stergeImobil` removes
' parcels, the land's address and points, then buildings, and each building takes its units,
' common parts, points and an address no land row uses. Lookups are filter strings built from
' `currentlandid` and the number in the first grid cell, with building labels stripped of "C", so
' `currentlandid` must already be set, as `EditLand` does.
Imports Controls.StringFormating
Imports GenerareCG.CGXML
Imports Controls.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Landuri"

    ''' <summary>
    ''' Shows the points of the entity picked in `lstEntities` as rows of number, X and Y. An item
    ''' containing "TEREN" in any case lists the land's points by IMMOVABLEID. Any other item is
    ''' read as a building label: the text up to and including the first space, with every "C"
    ''' removed, is the building number. That number and the current land select the building, and
    ''' its BUILDINGID selects the points.
    ''' </summary>
    Private Sub lstEntities_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEntities.SelectedIndexChanged
        Dim foundindexes As DataRow()
        Dim _row(2) As String

        ' Rows are added unbound below, so the grid is detached from any data source before its
        ' rows are cleared.
        dgCoords.DataSource = Nothing
        dgCoords.Rows.Clear()

        ' With no selection the grid is left empty.
        If lstEntities.SelectedIndex < 0 Then Exit Sub
        If InStr(UCase(lstEntities.SelectedItem), "TEREN") > 0 Then
            foundindexes = _cgfile.Points.Select("IMMOVABLEID = " & currentlandid)
            For i = 0 To foundindexes.Length - 1
                _row(0) = foundindexes(i)("NO")
                ' The format gives at least two integer digits and three decimals, e.g. 5.1
                ' becomes "05.100" and 412345.6789 becomes "412345.679".
                _row(1) = Format(foundindexes(i)("X"), "####00.000")
                _row(2) = Format(foundindexes(i)("Y"), "####00.000")
                dgCoords.Rows.Add(_row)
            Next
        Else
            ' Trace: for the item "C2 casa", the text up to the space is "C2 ", and removing "C"
            ' leaves "2 ". With land 1 the building filter is "BUILDNO = 2  AND LANDID=1", and the
            ' first matching building's BUILDINGID builds the point filter.
            foundindexes = _cgfile.Points.Select("BUILDINGID = " & DirectCast(_cgfile.Building.Select("BUILDNO = " & Replace(Strings.Left(lstEntities.SelectedItem, InStr(lstEntities.SelectedItem, " ")), "C", "") & " AND LANDID=" & currentlandid)(0), CGXML.BuildingRow).BUILDINGID)
            For i = 0 To foundindexes.Length - 1
                _row(0) = foundindexes(i)("NO")
                _row(1) = Format(foundindexes(i)("X"), "####00.000")
                _row(2) = Format(foundindexes(i)("Y"), "####00.000")
                dgCoords.Rows.Add(_row)
            Next
        End If
        ' Under Mono RowsAdded comes before Add sets the row's values, so the last point kept its own.
        dgCoords_RowsAdded(dgCoords, Nothing)

    End Sub

    Private Sub cmdEditLand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditLand.Click
        EditLand()
    End Sub

    ''' <summary>
    ''' Creates the land on first use or edits the existing one, and keeps `currentlandid` in step
    ''' with it. Only the first land row is ever edited. `Validatefile` runs whether or not the
    ''' dialog was confirmed.
    ''' </summary>
    Private Sub EditLand()
        Dim frmImobil As frmImobil

        If _cgfile.Land.Rows.Count = 0 Then
            frmImobil = New frmImobil
            frmImobil.ShowDialog(Me)
            If frmImobil.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' The dialog built the row, and it only enters the table on OK, so a cancelled
                ' dialog leaves `Land` empty.
                _cgfile.Land.AddLandRow(frmImobil._currentland)
                currentlandid = frmImobil._currentland.LANDID
                PopulateElementsList(ModificationType.Add, ModificationEnum.Land)
            End If
        Else
            frmImobil = New frmImobil
            ' The dialog gets the live row, so its edits land directly in the dataset and only the
            ' list refresh depends on OK.
            frmImobil._currentland = _cgfile.Land(0)
            frmImobil.esteEditare = True
            frmImobil.ShowDialog(Me)
            If frmImobil.DialogResult = System.Windows.Forms.DialogResult.OK Then
                PopulateElementsList(ModificationType.Edit, ModificationEnum.Land)
            End If
            ' Taken after the dialog closes in either case, so it also reflects an ID the dialog
            ' may have changed.
            currentlandid = frmImobil._currentland.LANDID
        End If

        Validatefile()
    End Sub

    ''' <summary>
    ''' Removes a land record and everything hanging off it. The land row is removed last because
    ''' the address step reads its ADDRESSID through a LANDID lookup.
    ''' </summary>
    Private Sub stergeImobil(ByVal intIdImobil As Short)
        stergeParcele(intIdImobil)
        ' The land's address is deleted only when the land has one.
        If Not IsDBNull(_cgfile.Land.Select("LANDID=" & intIdImobil)(0).Item("ADDRESSID")) Then _
                stergeAdresa(CInt(_cgfile.Land.Select("LANDID=" & intIdImobil)(0).Item("ADDRESSID")))
        stergePuncte(intIdImobil, "imobil")
        stergeCladiri(intIdImobil)
        _cgfile.Land.RemoveLandRow(_cgfile.Land.Select("LANDID=" & intIdImobil)(0))
    End Sub

    Private Sub stergeParcele(ByVal intIdImobil As Short)
        Dim r As DataRow
        For Each r In _cgfile.Parcel.Select("LANDID=" & intIdImobil)
            _cgfile.Parcel.RemoveParcelRow(r)
        Next
    End Sub

    ''' <summary>
    ''' The second argument picks the foreign key: "imobil" matches IMMOVABLEID and "cladire"
    ''' matches BUILDINGID. Any other value removes nothing.
    ''' </summary>
    Private Sub stergePuncte(ByVal intId As Short, ByVal strObiect As String)
        Select Case strObiect
            Case "imobil"
                Dim r As DataRow
                For Each r In _cgfile.Points.Select("IMMOVABLEID=" & intId)
                    _cgfile.Points.RemovePointsRow(r)
                Next
            Case "cladire"
                Dim r As DataRow
                For Each r In _cgfile.Points.Select("BUILDINGID=" & intId)
                    _cgfile.Points.RemovePointsRow(r)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Deletes only when exactly one row has the ID. With zero or duplicate matches the table is
    ''' left unchanged.
    ''' </summary>
    Private Sub stergeAdresa(ByVal intIdAdresa As Integer)
        If _cgfile.Address.Select("ADDRESSID=" & intIdAdresa).Length = 1 Then _
            _cgfile.Address.RemoveAddressRow(_cgfile.Address.Select("ADDRESSID=" & intIdAdresa)(0))
    End Sub

#End Region

#Region "Constructii"

    ''' <summary>
    ''' Removes every building of a land. A building's address is kept when any land row still
    ''' refers to it, so an address shared with the land is not deleted a second time. Units, common
    ''' parts and points are removed before the building row because they are found through its
    ''' BUILDINGID.
    ''' </summary>
    Private Sub stergeCladiri(ByVal intIdImobil As Short)
        Dim r As DataRow
        For Each r In _cgfile.Building.Select("LANDID=" & intIdImobil)
            If Not IsDBNull(r.Item("ADDRESSID")) Then
                If _cgfile.Land.Select("ADDRESSID=" & r.Item("ADDRESSID")).Length = 0 Then stergeAdresa(r("ADDRESSID"))
            End If
            stergeApartamente(r("BUILDINGID"))
            stergePartiComune(r("BUILDINGID"))
            stergePuncte(r("BUILDINGID"), "cladire")
            _cgfile.Building.RemoveBuildingRow(r)
        Next
    End Sub

    ''' <summary>
    ''' The parameter is an Object, so the raw cell value from the building row goes straight into
    ''' the filter text.
    ''' </summary>
    Private Sub stergePartiComune(ByVal intIdCladire As Object)
        Dim r As DataRow
        For Each r In _cgfile.BuildingCommonParts.Select("BUILDINGID=" & intIdCladire)
            _cgfile.BuildingCommonParts.RemoveBuildingCommonPartsRow(r)
        Next
    End Sub

    Private Sub stergeApartamente(ByVal intIdCladire As Integer)
        Dim r As DataRow
        For Each r In _cgfile.IU.Select("BUILDINGID=" & intIdCladire)
            _cgfile.IU.RemoveIURow(r)
        Next
    End Sub

    ''' <summary>
    ''' Adds the dialog's new building on OK, refreshes the lists and selects the new row by its
    ''' "C"-prefixed number in the first column.
    ''' </summary>
    Private Sub btAddBuilding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddBuilding.Click
        Dim frmConstructie As New frmConstructie

        frmConstructie.ShowDialog(Me)
        If frmConstructie.DialogResult = System.Windows.Forms.DialogResult.OK Then
            _cgfile.Building.AddBuildingRow(frmConstructie.currentBuilding)
            PopulateElementsList(ModificationType.Add, ModificationEnum.Building)
            selecteazaRand(dgBuildings, "C" & frmConstructie.currentBuilding.BUILDNO.ToString, 0)
        End If

        Validatefile()
    End Sub

    ''' <summary>
    ''' Edits the single selected building, which is found by the current land and by its grid label
    ''' without "C".
    ''' </summary>
    Private Sub btEditBuilding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditBuilding.Click
        Dim frmConstructie As frmConstructie
        Dim drAdresa As DataRow
        Dim intNewaddressid As Integer

        If dgBuildings.SelectedRows.Count <> 1 Then
            MsgBox("Selectati o constructie din lista pentru a o edita.", MsgBoxStyle.Information, "Editeaza cladire")
            Exit Sub
        End If

        If dgBuildings.SelectedRows.Count = 1 Then
            frmConstructie = New frmConstructie
            ' When the land has an address and the building has none, the land's address is copied
            ' into a new Address row linked to the building. This happens before the dialog opens,
            ' so the dialog works on a separate copy rather than the land's own address.
            If Not (IsDBNull(_cgfile.Land.Select("LANDID=" & currentlandid)(0).Item("ADDRESSID"))) And IsDBNull(_cgfile.Building.Select("LANDID=" & currentlandid & " and BUILDNO=" & Replace(dgBuildings.SelectedRows(0).Cells(0).Value, "C", ""))(0).Item("ADDRESSID")) Then
                drAdresa = _cgfile.Address.NewAddressRow
                ' Keeps the ADDRESSID the new row starts with, because copying ItemArray
                ' overwrites it with the land's ID. It is written back before the row is added.
                intNewaddressid = drAdresa.Item("ADDRESSID")
                drAdresa.ItemArray = _cgfile.Address.Select("ADDRESSID=" & _cgfile.Land.Select("LANDID=" & currentlandid)(0).Item("ADDRESSID"))(0).ItemArray
                drAdresa.Item("ADDRESSID") = intNewaddressid
                _cgfile.Address.AddAddressRow(drAdresa)
                _cgfile.Building.Select("LANDID=" & currentlandid & " and BUILDNO=" & Replace(dgBuildings.SelectedRows(0).Cells(0).Value, "C", ""))(0).Item("ADDRESSID") = drAdresa.Item("ADDRESSID")
            End If
            frmConstructie.currentBuilding = _cgfile.Building.Select("LANDID=" & currentlandid & " and BUILDNO=" & Replace(dgBuildings.SelectedRows(0).Cells(0).Value, "C", ""))(0)

            frmConstructie.ShowDialog(Me)
            If frmConstructie.DialogResult = System.Windows.Forms.DialogResult.OK Then
                PopulateElementsList(ModificationType.Edit, ModificationEnum.Building)
                selecteazaRand(dgBuildings, "C" & frmConstructie.currentBuilding.BUILDNO.ToString, 0)
                ' After a confirmed edit the map elements are rebuilt from the dataset.
                VIEWMAP.Elements = RepopulateGraphic(VIEWMAP.Errors)
            End If

        End If

        Validatefile()
    End Sub

    ''' <summary>
    ''' Deletes the selected building with its points, individual units and common parts after a Yes
    ''' answer.
    ''' </summary>
    Private Sub btDelBuilding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelBuilding.Click
        Dim mr As MsgBoxResult
        Dim intNewaddressid As Integer

        If dgBuildings.SelectedRows.Count <> 1 Then
            MsgBox("Selectati o constructie din lista pentru a fi stearsa.", MsgBoxStyle.Information, "Stergere cladire")
            Exit Sub
        End If

        mr = MsgBox("Sunteti sigur ca vreti sa stergeti constructia selectata impreuna cu datele grafice aferente? ", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Stergere cladire")

        If mr = MsgBoxResult.Yes Then
            Dim r As DataRow
            Dim foundindexes As DataRow()
            Dim foundindexesIU As DataRow()
            Dim foundindexesBCP As DataRow()
            Dim point As CGXML.PointsRow
            Dim iu As CGXML.IURow
            Dim bcp As CGXML.BuildingCommonPartsRow

            ' Despite its name, the variable holds the selected building's BUILDINGID, and every
            ' lookup below uses it.
            intNewaddressid = (DirectCast(_cgfile.Building.Select("LANDID=" & currentlandid & " and BUILDNO=" & Replace(dgBuildings.SelectedRows(0).Cells(0).Value, "C", ""))(0), CGXML.BuildingRow)).BUILDINGID
            foundindexes = _cgfile.Points.Select("BUILDINGID=" & intNewaddressid)
            For Each r In foundindexes
                point = r
                _cgfile.Points.RemovePointsRow(point)
            Next
            foundindexesIU = _cgfile.IU.Select("BUILDINGID=" & intNewaddressid)
            For Each r In foundindexesIU
                iu = r
                _cgfile.IU.RemoveIURow(iu)
            Next
            foundindexesBCP = _cgfile.BuildingCommonParts.Select("BUILDINGID=" & intNewaddressid)
            For Each r In foundindexesBCP
                bcp = r
                _cgfile.BuildingCommonParts.RemoveBuildingCommonPartsRow(bcp)
            Next
            ' The building's address is removed only when the building and the land both have one
            ' and the two differ. For example, building 7 and land 3 removes row 7, while both at
            ' 3 keeps it. If the land has no address, the building's address is kept.
            If Not IsDBNull(_cgfile.Building.Select("BUILDINGID=" & intNewaddressid)(0).Item("ADDRESSID")) Then
                If Not _cgfile.Land.FindByLANDID(currentlandid).IsADDRESSIDNull Then
                    If Not (_cgfile.Building.Select("BUILDINGID=" & intNewaddressid)(0).Item("ADDRESSID") = _cgfile.Land.FindByLANDID(currentlandid).ADDRESSID) Then _
                        _cgfile.Address.RemoveAddressRow(_cgfile.Address.Select("ADDRESSID=" & _cgfile.Building.Select("BUILDINGID=" & intNewaddressid)(0).Item("ADDRESSID"))(0))
                End If
            End If

            _cgfile.Building.Rows.Remove(_cgfile.Building.FindByBUILDINGID(intNewaddressid))
        End If

        ' The refresh, map redraw and validation run even when the answer was No.
        PopulateElementsList(ModificationType.Delete, ModificationEnum.Building)
        VIEWMAP.Elements = RepopulateGraphic(VIEWMAP.Errors)
        Validatefile()
    End Sub

#End Region

#Region "Parcele"

    ''' <summary>
    ''' On OK the new parcel is added and the grid is rebound to a copy of the Parcel table,
    ''' filtered to the current land and sorted by NUMBER. Because it is a copy, later table changes
    ''' only show after rebinding.
    ''' </summary>
    Private Sub btAddParcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddParcel.Click
        Dim Parcela As New frmParcela

        Parcela.ShowDialog(Me)
        If Parcela.DialogResult = System.Windows.Forms.DialogResult.OK Then
            _cgfile.Parcel.AddParcelRow(Parcela.currentParcel)
            dgParcels.AutoGenerateColumns = False

            Dim tmpDT As DataTable = _cgfile.Parcel.Copy
            tmpDT.DefaultView.RowFilter = "LANDID = " & currentlandid
            tmpDT.DefaultView.Sort = "NUMBER"
            dgParcels.DataSource = tmpDT

            selecteazaRand(dgParcels, Parcela.currentParcel.NUMBER, 0)
        End If

        ' Totals and validation are recomputed even on cancel.
        SumParcels()
        Validatefile()
    End Sub

    Private Sub btEditParcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditParcel.Click
        Dim Parcela As frmParcela

        If dgParcels.SelectedRows.Count = 1 Then
            Parcela = New frmParcela
            ' The parcel is found by the current land and by the number in the first cell, which
            ' goes into the filter unquoted.
            Parcela.currentParcel = _cgfile.Parcel.Select("LANDID=" & currentlandid & " and NUMBER=" & dgParcels.SelectedRows(0).Cells(0).Value)(0)
            Parcela.ShowDialog(Me)
            If Parcela.DialogResult = System.Windows.Forms.DialogResult.OK Then
                PopulateParcels()
                selecteazaRand(dgParcels, Parcela.currentParcel.NUMBER, 0)
            End If
        End If

        SumParcels()
        Validatefile()
    End Sub

    Private Sub btDelParcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelParcel.Click
        Dim mr As System.Windows.Forms.DialogResult

        If dgParcels.SelectedRows.Count <> 1 Then
            MsgBox("Selectati o parcela din lista pentru a fi stearsa.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        mr = MsgBox("Sunteti sigur ca doriti sa stergeti parcela si datele aferente acesteia?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmare stergere")
        ' Only a Yes answer removes the parcel, but the list refresh and validation below run
        ' either way.
        If mr = System.Windows.Forms.DialogResult.Yes Then _
            _cgfile.Parcel.Rows.Remove(_cgfile.Parcel.Select("LANDID=" & currentlandid & " and NUMBER=" & dgParcels.SelectedRows(0).Cells(0).Value)(0))

        PopulateElementsList(ModificationType.Delete, ModificationEnum.Parcel)
        Validatefile()

    End Sub

#End Region

#Region "Unitati individuale"

    ''' <summary>
    ''' Adds an individual unit to the building selected in `lstBuildings`. The building must have
    ''' IUNO set, and the unit count shown in the grid must not equal it. For example, IUNO 4 with 4
    ''' rows shown is refused.
    ''' </summary>
    Private Sub btAddIndUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddIndUnit.Click
        Dim frmIndUnit As frmApartament

        If lstBuildings.Items.Count = 0 Then
            MsgBox("Adaugati o constructie pentru a putea adauga unitati individuale aferente.", MsgBoxStyle.Information, "Adaugare unitate individuala")
            Exit Sub
        End If

        If lstBuildings.SelectedIndex < 0 Then
            MsgBox("Selectati o constructie din lista pentru a putea adauga unitati individuale aferente.", MsgBoxStyle.Information, "Adaugare unitate individuala")
            Exit Sub
        End If

        If DirectCast(_cgfile.Building.Select("BUILDINGID=" & lstBuildings.SelectedValue)(0), CGXML.BuildingRow).IsIUNONull Then
            MsgBox("Constructia selectata nu are unitati individuale trecute la 'Numar de UI-uri'" & vbNewLine & "Mariti numarul de unitati individuale pentru constructie", MsgBoxStyle.Information, "Numar UI depasit")
            Exit Sub
        End If
        If DirectCast(_cgfile.Building.Select("BUILDINGID=" & lstBuildings.SelectedValue)(0), CGXML.BuildingRow).IUNO = dgIndividualUnit.Rows.Count Then
            MsgBox("Constructia selectata are " & dgIndividualUnit.Rows.Count & " unitati individuale trecute la 'Numar de unitati individuale'" & vbNewLine & "Mariti numarul de unitati individuale pentru constructie.", MsgBoxStyle.Information, "Numar UI depasit")
            Exit Sub
        End If
        frmIndUnit = New frmApartament
        ' The dialog receives the building ID so the new unit row is tied to that building.
        frmIndUnit.currentBuildingID = lstBuildings.SelectedValue
        frmIndUnit.ShowDialog(Me)
        If frmIndUnit.DialogResult = System.Windows.Forms.DialogResult.OK Then
            _cgfile.IU.AddIURow(frmIndUnit.currentIndunit)
            PopulateIndUnits()
        End If
    End Sub

    Private Sub btEditIndUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditIndUnit.Click
        Dim frmIndUnit As frmApartament

        If lstBuildings.Items.Count = 0 Then
            MsgBox("Adaugati o constructie pentru a putea edita unitati individuale aferente.", MsgBoxStyle.Information, "Editare unitate individuala")
            Exit Sub
        End If

        If lstBuildings.SelectedIndex = -1 Then
            MsgBox("Selectati o constructie din lista pentru a putea edita unitati individuale aferente.", MsgBoxStyle.Information, "Editare unitate individuala")
            Exit Sub
        End If

        If dgIndividualUnit.SelectedRows.Count = 0 Then
            MsgBox("Selectati o unitate individuala din lista pentru a o putea edita.", MsgBoxStyle.Information, "Editare unitate individuala")
            Exit Sub
        End If

        If dgIndividualUnit.SelectedRows.Count = 1 Then
            frmIndUnit = New frmApartament
            ' The unit is found by the selected building's ID and the IDENTIFIER in the first cell
            ' of the selected grid row.
            frmIndUnit.currentIndunit = _cgfile.IU.Select("BUILDINGID=" & lstBuildings.SelectedValue.ToString & " and IDENTIFIER=" & dgIndividualUnit.SelectedRows(0).Cells(0).Value)(0)
            frmIndUnit.currentBuildingID = lstBuildings.SelectedValue
            frmIndUnit.ShowDialog(Me)
            If frmIndUnit.DialogResult = System.Windows.Forms.DialogResult.OK Then
                PopulateIndUnits()
            End If
        End If

    End Sub

    Private Sub btDelIndUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelIndUnit.Click
        Dim mr As MsgBoxResult
        Dim intIdentifier As Integer

        If dgIndividualUnit.SelectedRows.Count = 0 Then Exit Sub

        ' The identifier is read now because the grid's data source is cleared further down,
        ' before the row is removed.
        intIdentifier = dgIndividualUnit.SelectedRows(0).Cells(0).Value

        If lstBuildings.SelectedIndex = -1 Then
            MsgBox("Selectati o constructie din lista pentru a putea sterge unitati individuale aferente.", MsgBoxStyle.Information, "Stergere unitate individuala")
            Exit Sub
        End If

        If dgIndividualUnit.SelectedRows.Count = 0 Then
            MsgBox("Selectati o unitate individuala din lista pentru a fi stearsa.", MsgBoxStyle.Information, "Stergere unitate individuala")
            Exit Sub
        End If

        mr = MsgBox("Sunteti sigur ca vreti sa stergeti unitatea individuala selectata? ", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Stergere unitate individuala")
        ' The grid is detached whatever the answer, and `PopulateIndUnits` rebinds it afterwards.
        dgIndividualUnit.DataSource = Nothing
        If mr = MsgBoxResult.Yes Then _
            _cgfile.IU.RemoveIURow(_cgfile.IU.Select("BUILDINGID=" & lstBuildings.SelectedValue.ToString & " and IDENTIFIER=" & intIdentifier)(0))
        PopulateIndUnits()
    End Sub

#End Region

End Class
