''' <summary>
''' What happened to an element, as PopulateElementsList is told.
''' </summary>
Public Enum ModificationType
    Add
    Edit
    Delete
End Enum

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The kind of element whose lists PopulateElementsList refreshes.
    ''' </summary>
    Public Enum ModificationEnum
        Land
        Building
        Parcel
        Points
    End Enum

#Region "Fisier"

    ''' <summary>
    ''' Starts an empty file holding only its FileDescription row, to which deeds are tied.
    ''' </summary>
    Public Sub NewFile()
        _cgfile = New CGXML
        Dim descriere As CGXML.FileDescriptionRow = _cgfile.FileDescription.NewFileDescriptionRow
        descriere.FILENAME = CStr(intFisierCounter)
        descriere.EXPORTDATE = Now
        descriere.FILEVERSION = Application.ProductVersion
        _cgfile.FileDescription.AddFileDescriptionRow(descriere)
        currentlandid = 0
    End Sub

    ''' <summary>
    ''' Empties every list, grid, box and the map.
    ''' </summary>
    Public Sub clearAll()
        txtCADGENNO.Text = ""
        txtCADSECTOR.Text = ""
        txtNOTES.Text = ""
        txtAddressLand.Text = ""
        txtTotalParcelsArea.Text = ""
        txtLegalParcelsArea.Text = ""
        txtTotalBuildingsArea.Text = ""
        txtLegalBuildingsArea.Text = ""
        txtCommonParts.Text = ""
        dgParcels.DataSource = Nothing
        dgBuildings.DataSource = Nothing
        dgIndividualUnit.DataSource = Nothing
        lstBuildings.DataSource = Nothing
        lstEntities.Items.Clear()
        dgCoords.DataSource = Nothing
        dgCoords.Rows.Clear()
        lstRegistration.Items.Clear()
        VIEWMAP.Elements.Clear()
        VIEWMAP.Errors.Clear()
        VIEWMAP.Refresh()
        lblInfoStatus.Text = ""
        btEditAddressLand.Enabled = False
        tabOptions.Enabled = False
        Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the whole file: land, address, parcels, buildings, units, registrations, entities
    ''' and the map.
    ''' </summary>
    Public Sub RefreshAll()
        clearAll()
        If _cgfile.Land.Rows.Count > 0 Then currentlandid = _cgfile.Land(0).LANDID
        Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = InBucuresti()
        PopulateElementsList(ModificationType.Edit, ModificationEnum.Land)
        PopulateElementsList(ModificationType.Edit, ModificationEnum.Parcel)
        PopulateElementsList(ModificationType.Edit, ModificationEnum.Building)
        PopulateRegistrations()
        VIEWMAP.SetTransform()
        VIEWMAP.Refresh()
        Validatefile()
    End Sub

    ''' <summary>
    ''' An address whose SIRSUP is not a UAT of the nomenclator takes the UAT of its locality, as
    ''' ShowAddress and frmAdresa read it.
    ''' </summary>
    Public Sub CorrectAddress()
        For Each adresa As CGXML.AddressRow In _cgfile.Address
            If adresa.SIRSUP <> "" AndAlso IsNumeric(adresa.SIRSUP) AndAlso _nomenclator.Tables("Admin").Select("SIRUTA=" & adresa.SIRSUP).Length = 0 Then
                Dim localitati As DataRow() = _nomenclator.Tables("Locality").Select("SIRUTA=" & adresa.SIRSUP)
                If localitati.Length > 0 Then adresa.SIRSUP = localitati(0).Item("ADMINISTRATIVEUNITID").ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks the file as frmIndexAlfabetic's CheckValid does and writes it only when it passes.
    ''' With saveAs the path is asked for, fileName being the name proposed; else the open file is
    ''' written. A file that does not pass, or a cancelled dialog, leaves
    ''' DialogResult at Abort, which keeps the window open on closing.
    ''' </summary>
    Public Sub SaveData(ByVal fileName As String, ByVal saveAs As Boolean)
        Me.DialogResult = Windows.Forms.DialogResult.None
        If saveAs Then
            Dim objFileDialog As New SaveFileDialog
            objFileDialog.FileName = fileName
            objFileDialog.Filter = "Fisier CGXML 2.0(*.CGXML)|*.CGXML"
            If objFileDialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                Me.DialogResult = Windows.Forms.DialogResult.Abort
                Return
            End If
            fileName = objFileDialog.FileName
        Else
            fileName = strFisierDeschis
        End If

        Dim frmVerifica As New frmSalvare()
        frmVerifica.CGFILE = _cgfile
        If frmVerifica.ValidateforSave = False Then
            frmVerifica.ShowDialog(Me)
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Return
        End If

        _cgfile.WriteXml(fileName)
        strFisierDeschis = fileName
        booFisierNou = False
        Me.Text = strFrmText + " - " + fileName
    End Sub

    ''' <summary>
    ''' Checks the open file without showing anything and reports the result in the status link.
    ''' </summary>
    Public Sub Validatefile()
        If _cgfile.Land.Rows.Count = 0 Then
            lblInfoStatus.Text = ""
            Return
        End If
        Dim frmVerifica As New frmSalvare()
        frmVerifica.CGFILE = _cgfile
        frmVerifica.silent = True
        If frmVerifica.ValidateforSave Then
            lblInfoStatus.Text = "Fisierul este valid."
        Else
            lblInfoStatus.Text = "Fisierul contine erori. Apasati aici pentru lista erorilor."
        End If
        frmVerifica.Dispose()
    End Sub

    Private Sub IesireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IesireToolStripMenuItem.Click
        ' FormClosing asks whether to save.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The working file of the temporary save, in the program's folder.
    ''' </summary>
    Private ReadOnly Property FisierTemporar() As String
        Get
            Return IO.Path.Combine(Application.StartupPath, "SalvareTemporara.CGXML")
        End Get
    End Property

    ''' <summary>
    ''' Writes the data as they are, without the checks of SaveData.
    ''' </summary>
    Private Sub tsmSalvareTemporara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSalvareTemporara.Click
        _cgfile.WriteXml(FisierTemporar)
        MsgBox("Datele au fost salvate temporar in " & FisierTemporar, MsgBoxStyle.Information, "Salvare temporara")
    End Sub

    ''' <summary>
    ''' Opens the temporary save back as a new file, so that Salveaza asks for its name.
    ''' </summary>
    Private Sub tsmDeschideSalvareTemporara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDeschideSalvareTemporara.Click
        If Not IO.File.Exists(FisierTemporar) Then
            MsgBox("Nu exista o salvare temporara.", MsgBoxStyle.Exclamation, "Salvare temporara")
            Exit Sub
        End If
        OpenFile(FisierTemporar)
        booFisierNou = True
        Me.Text = strFrmText
    End Sub

#End Region

#Region "Liste"

    ''' <summary>
    ''' Refreshes what an added, edited or deleted element shows in the lists, boxes and the map.
    ''' A land or building just added is selected in the entity list and, while the coordinates tab
    ''' is shown and it has no points yet, its coordinates are opened for editing.
    ''' </summary>
    Public Sub PopulateElementsList(ByVal tip As ModificationType, ByVal element As ModificationEnum)
        Select Case element
            Case ModificationEnum.Land
                If _cgfile.Land.Rows.Count = 0 Then
                    ' Adding the land from the coordinates menu goes through the land dialog.
                    If tip = ModificationType.Add Then EditLand()
                    Return
                End If
                PopulateControls()
                Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
                If Not land.IsADDRESSIDNull Then txtAddressLand.Text = ShowAddress(_cgfile.Address.FindByADDRESSID(land.ADDRESSID))
                btEditAddressLand.Enabled = True
                tabOptions.Enabled = True
            Case ModificationEnum.Parcel
                PopulateParcels()
                SumParcels()
            Case ModificationEnum.Building
                PopulateBuildings()
        End Select
        If element <> ModificationEnum.Parcel Then
            PopulateEntities()
            RepopulateGraphic(VIEWMAP.Errors)
        End If

        If tip = ModificationType.Add AndAlso (element = ModificationEnum.Land Or element = ModificationEnum.Building) Then
            Dim intrare As String = "TEREN"
            Dim puncte As Integer = _cgfile.Points.Select("IMMOVABLEID=" & currentlandid).Length
            If element = ModificationEnum.Building Then
                Dim cladire As CGXML.BuildingRow = _cgfile.Building(_cgfile.Building.Rows.Count - 1)
                intrare = "C" & cladire.BUILDNO & " "
                puncte = _cgfile.Points.Select("BUILDINGID=" & cladire.BUILDINGID).Length
            End If
            lstEntities.SelectedIndex = lstEntities.FindString(intrare)
            If puncte = 0 AndAlso lstEntities.SelectedIndex >= 0 AndAlso tabOptions.SelectedTab Is pgCoords Then
                EditeazaCoordonateToolStripMenuItem_Click(Me, New EventArgs)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The entity list: the land as "TEREN ..." and each of its buildings as "C&lt;BUILDNO&gt; ...",
    ''' the forms the coordinate code parses. The selected entry stays selected.
    ''' </summary>
    Private Sub PopulateEntities()
        Dim selectat As String = ""
        If lstEntities.SelectedIndex >= 0 Then selectat = Split(lstEntities.Text, " ")(0) & " "
        lstEntities.Items.Clear()
        Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
        If land Is Nothing Then Return
        lstEntities.Items.Add("TEREN " & land.CADGENNO)
        For Each cladire As CGXML.BuildingRow In _cgfile.Building.Select("LANDID=" & currentlandid, "BUILDNO")
            lstEntities.Items.Add("C" & cladire.BUILDNO & " " & cladire.BUILDINGDESTINATION)
        Next
        If selectat <> "" AndAlso lstEntities.Enabled Then lstEntities.SelectedIndex = lstEntities.FindString(selectat)
    End Sub

    Public Sub PopulateParcels()
        dgParcels.AutoGenerateColumns = False
        Dim tmpDT As DataTable = _cgfile.Parcel.Copy
        tmpDT.DefaultView.RowFilter = "LANDID = " & currentlandid
        tmpDT.DefaultView.Sort = "NUMBER"
        dgParcels.DataSource = tmpDT
    End Sub

    Public Sub SumParcels()
        txtTotalParcelsArea.Text = CalculateParcelTotalArea().ToString
        Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
        txtLegalParcelsArea.Text = If(land Is Nothing OrElse land.IsPARCELLEGALAREANull, "", land.PARCELLEGALAREA.ToString)
    End Sub

    ''' <summary>
    ''' The buildings grid (INDEX is "C" and BUILDNO, as the grid's first column is read back), the
    ''' building list of the units tab and the buildings' areas.
    ''' </summary>
    Private Sub PopulateBuildings()
        Dim cladireSelectata As Object = lstBuildings.SelectedValue
        Dim tmpDT As DataTable = _cgfile.Building.Copy
        tmpDT.Columns.Add("INDEX", GetType(String), "'C' + BUILDNO")
        tmpDT.DefaultView.RowFilter = "LANDID = " & currentlandid
        tmpDT.DefaultView.Sort = "BUILDNO"
        dgBuildings.AutoGenerateColumns = False
        dgBuildings.DataSource = tmpDT
        lstBuildings.DataSource = Nothing
        lstBuildings.DisplayMember = "INDEX"
        lstBuildings.ValueMember = "BUILDINGID"
        lstBuildings.DataSource = tmpDT.DefaultView
        If cladireSelectata IsNot Nothing AndAlso tmpDT.Select("BUILDINGID=" & cladireSelectata.ToString).Length > 0 Then lstBuildings.SelectedValue = cladireSelectata
        txtTotalBuildingsArea.Text = CalculateBuildingTotalArea().ToString
        Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
        txtLegalBuildingsArea.Text = If(land Is Nothing OrElse land.IsBUILDINGLEGALAREANull, "", land.BUILDINGLEGALAREA.ToString)
        PopulateIndUnits()
        PopulateCommonParts()
    End Sub

    ''' <summary>
    ''' The units of the building selected in lstBuildings.
    ''' </summary>
    Public Sub PopulateIndUnits()
        dgIndividualUnit.AutoGenerateColumns = False
        If lstBuildings.SelectedIndex < 0 OrElse lstBuildings.SelectedValue Is Nothing Then
            dgIndividualUnit.DataSource = Nothing
            Return
        End If
        Dim tmpDT As DataTable = _cgfile.IU.Copy
        tmpDT.DefaultView.RowFilter = "BUILDINGID = " & lstBuildings.SelectedValue.ToString
        tmpDT.DefaultView.Sort = "IDENTIFIER"
        dgIndividualUnit.DataSource = tmpDT
    End Sub

    ''' <summary>
    ''' The common parts of the building selected in lstBuildings, by their dictionary names.
    ''' </summary>
    Public Sub PopulateCommonParts()
        txtCommonParts.Text = ""
        If lstBuildings.SelectedIndex < 0 OrElse lstBuildings.SelectedValue Is Nothing Then Return
        Dim parti As New List(Of String)
        For Each parte As CGXML.BuildingCommonPartsRow In _cgfile.BuildingCommonParts.Select("BUILDINGID=" & lstBuildings.SelectedValue.ToString)
            Dim nume As DataRow() = _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='COMMONPARTS' AND DICTIONARYITEMCODE='" & parte.COMMONPARTTYPE & "'")
            If nume.Length > 0 Then parti.Add(nume(0).Item("DICTIONARYITEMNAME").ToString) Else parti.Add(parte.COMMONPARTTYPE)
        Next
        txtCommonParts.Text = String.Join(", ", parti.ToArray)
    End Sub

    ''' <summary>
    ''' One item a registration, in the group of its land book part, with its entities, type,
    ''' right, quota and holders; the item's Tag is the REGISTRATIONID.
    ''' </summary>
    Private Sub PopulateRegistrations()
        lstRegistration.Items.Clear()
        For Each inscriere As CGXML.RegistrationRow In _cgfile.Registration
            Dim referinte As New List(Of String)
            For Each legatura As CGXML.RegistrationXEntityRow In _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & inscriere.REGISTRATIONID)
                If Not legatura.IsLANDIDNull Then referinte.Add("Teren")
                If Not legatura.IsBUILDINGIDNull AndAlso _cgfile.Building.FindByBUILDINGID(legatura.BUILDINGID) IsNot Nothing Then referinte.Add("C" & _cgfile.Building.FindByBUILDINGID(legatura.BUILDINGID).BUILDNO)
                If Not legatura.IsIUIDNull AndAlso _cgfile.IU.FindByIUID(legatura.IUID) IsNot Nothing Then referinte.Add("U" & _cgfile.IU.FindByIUID(legatura.IUID).IDENTIFIER)
            Next
            Dim titulari As New List(Of String)
            For Each persoana As CGXML.PersonRow In _cgfile.Person.Select("REGISTRATIONID=" & inscriere.REGISTRATIONID)
                titulari.Add(Trim(persoana.LASTNAME & " " & persoana.FIRSTNAME))
            Next
            Dim tip As String = inscriere.REGISTRATIONTYPE
            Dim nume As DataRow() = _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='REGISTRATIONTYPE' AND DICTIONARYITEMCODE='" & tip & "'")
            If nume.Length > 0 Then tip = nume(0).Item("DICTIONARYITEMNAME").ToString

            Dim itm As New ListViewItem(String.Join(", ", referinte.ToArray))
            itm.SubItems.Add(tip)
            itm.SubItems.Add(If(inscriere.IsRIGHTTYPENull, "", inscriere.RIGHTTYPE))
            itm.SubItems.Add(If(inscriere.IsACTUALQUOTANull, "", inscriere.ACTUALQUOTA))
            itm.SubItems.Add(String.Join("; ", titulari.ToArray))
            itm.Tag = inscriere.REGISTRATIONID
            itm.ToolTipText = itm.SubItems(4).Text
            lstRegistration.Items.Add(itm)
            If Not inscriere.IsLBPARTNONull AndAlso inscriere.LBPARTNO = 2 Then
                itm.Group = lstRegistration.Groups("grpLBPART2")
            Else
                itm.Group = lstRegistration.Groups("grpLBPART3")
            End If
        Next
    End Sub

    ''' <summary>
    ''' The coordinates grid is editable only while an entity's coordinates are edited; the paste
    ''' menu comes with it.
    ''' </summary>
    Public Sub ReadOnlyGrid(ByVal readOnlyValue As Boolean)
        ' Under Mono, an entry row removed while its cell is current stays marked as such: a data row
        ' is then taken for it and no new one is made.
        dgCoords.CurrentCell = Nothing
        dgCoords.ReadOnly = readOnlyValue
        dgCoords.AllowUserToAddRows = Not readOnlyValue
        dgCoords.AllowUserToDeleteRows = Not readOnlyValue
        cNr.ReadOnly = True
        If readOnlyValue Then dgCoords.ContextMenuStrip = Nothing Else dgCoords.ContextMenuStrip = popupCoordonate
    End Sub

    ''' <summary>
    ''' Builds the map's elements, the land and its buildings from the Points table, sets them on
    ''' VIEWMAP and returns them. clsTopology's findings go into errors.
    ''' </summary>
    Public Function RepopulateGraphic(ByVal errors As List(Of ErrorGDI)) As List(Of PolygonGDI)
        Dim elemente As New List(Of PolygonGDI)
        errors.Clear()
        Dim land As CGXML.LandRow = _cgfile.Land.FindByLANDID(currentlandid)
        ' PolygonGDI needs at least one point: an entity without points is not drawn.
        If land IsNot Nothing Then
            Dim puncteTeren As DataRow() = _cgfile.Points.Select("IMMOVABLEID=" & land.LANDID, "POINTID")
            Dim poligonTeren As NetTopologySuite.Geometries.Polygon = Nothing
            If puncteTeren.Length > 0 Then
                Dim teren As PolygonGDI = PolygonFromPoints(puncteTeren, Color.Green)
                teren.Name = "Teren"
                teren.ID = land.LANDID
                teren.Type = PolygonType.Teren
                teren.IsNew = land.ISNEW
                elemente.Add(teren)
            End If
            If puncteTeren.Length > 2 Then
                poligonTeren = clsTopology.createNTSGeometryfromXML(land.LANDID, 0)
                AddError(errors, clsTopology.IsSelfIntersectPolygon(poligonTeren, "Terenul"))
            End If
            Dim cladiri As New List(Of KeyValuePair(Of String, NetTopologySuite.Geometries.Polygon))
            For Each cladire As CGXML.BuildingRow In _cgfile.Building.Select("LANDID=" & land.LANDID, "BUILDNO")
                Dim puncte As DataRow() = _cgfile.Points.Select("BUILDINGID=" & cladire.BUILDINGID, "POINTID")
                If puncte.Length = 0 Then Continue For
                Dim poligon As PolygonGDI = PolygonFromPoints(puncte, Color.Blue)
                poligon.Name = "C" & cladire.BUILDNO
                poligon.ID = cladire.BUILDINGID
                poligon.Type = PolygonType.Cladire
                poligon.IsNew = land.ISNEW
                poligon.IsLegal = cladire.ISLEGAL
                elemente.Add(poligon)
                If puncte.Length > 2 Then
                    Dim poligonCladire As NetTopologySuite.Geometries.Polygon = clsTopology.createNTSGeometryfromXML(cladire.BUILDINGID, 1)
                    AddError(errors, clsTopology.IsSelfIntersectPolygon(poligonCladire, "Constructia " & poligon.Name))
                    If poligonTeren IsNot Nothing Then AddError(errors, clsTopology.IsNotContainedBy(poligonTeren, "terenului", poligonCladire, "constructiei " & poligon.Name))
                    For Each alta As KeyValuePair(Of String, NetTopologySuite.Geometries.Polygon) In cladiri
                        AddError(errors, clsTopology.Overlap(alta.Value, "constructiei " & alta.Key, poligonCladire, "constructiei " & poligon.Name))
                    Next
                    cladiri.Add(New KeyValuePair(Of String, NetTopologySuite.Geometries.Polygon)(poligon.Name, poligonCladire))
                End If
            Next
        End If
        tlbchkTopology.Enabled = errors.Count > 0
        VIEWMAP.ShowErrors = tlbchkTopology.Enabled AndAlso tlbchkTopology.Checked
        VIEWMAP.Elements = elemente
        VIEWMAP.Refresh()
        Return elemente
    End Function

    Private Shared Sub AddError(ByVal errors As List(Of ErrorGDI), ByVal eroare As ErrorGDI)
        If eroare IsNot Nothing Then errors.Add(eroare)
    End Sub

    ''' <summary>
    ''' A map element drawn as the coordinate editing draws it.
    ''' </summary>
    Private Function PolygonFromPoints(ByVal puncte As DataRow(), ByVal culoare As Color) As PolygonGDI
        Dim polygon As New PolygonGDI
        Dim pts As New PointsGDI
        For Each punct As CGXML.PointsRow In puncte
            pts.Add(New PointGDI(punct.NO, punct.X, punct.Y))
        Next
        polygon.Points = pts
        polygon.LineWidth = 2
        polygon.PointColor = Brushes.Blue
        polygon.HighLightColor = Color.Orange
        polygon.PointDiameter = 6
        polygon.ShowVertex = True
        polygon.LineColor = culoare
        Return polygon
    End Function

#End Region

#Region "Inscrieri"

    Private Sub btAddRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddRegistration.Click
        Dim frmInscriere As New frmRegistration
        If frmInscriere.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then PopulateRegistrations()
        Validatefile()
    End Sub

    Private Sub btEditRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditRegistration.Click
        If lstRegistration.SelectedItems.Count = 0 Then
            MsgBox("Selectati o inscriere din lista pentru a o edita.", MsgBoxStyle.Information, "Editare inscriere")
            Exit Sub
        End If
        Dim frmInscriere As New frmRegistration
        frmInscriere.currentRegistration = _cgfile.Registration.FindByREGISTRATIONID(CInt(lstRegistration.SelectedItems(0).Tag))
        If frmInscriere.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then PopulateRegistrations()
        Validatefile()
    End Sub

    ''' <summary>
    ''' Removes the registration with its links to entities and its holders; the deed stays.
    ''' </summary>
    Private Sub btDelRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelRegistration.Click
        If lstRegistration.SelectedItems.Count = 0 Then
            MsgBox("Selectati o inscriere din lista pentru a fi stearsa.", MsgBoxStyle.Information, "Stergere inscriere")
            Exit Sub
        End If
        If MsgBox("Sunteti sigur ca vreti sa stergeti inscrierea selectata impreuna cu titularii ei?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Stergere inscriere") <> MsgBoxResult.Yes Then Exit Sub
        Dim id As Integer = CInt(lstRegistration.SelectedItems(0).Tag)
        For Each r As DataRow In _cgfile.RegistrationXEntity.Select("REGISTRATIONID=" & id)
            _cgfile.RegistrationXEntity.RemoveRegistrationXEntityRow(r)
        Next
        For Each r As DataRow In _cgfile.Person.Select("REGISTRATIONID=" & id)
            _cgfile.Person.RemovePersonRow(r)
        Next
        _cgfile.Registration.RemoveRegistrationRow(_cgfile.Registration.FindByREGISTRATIONID(id))
        PopulateRegistrations()
        Validatefile()
    End Sub

#End Region

End Class
