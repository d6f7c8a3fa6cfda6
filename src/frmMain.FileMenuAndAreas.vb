' Runs the main form's file menu (new, open, save, save as, settings, about, redraw, X/Y swap),
' formats an address row as readable text, and computes areas from point coordinates. Opening goes
' through ValidatingProcess, which checks the file against a schema embedded in the assembly
' before ReadXml loads it into _cgfile. Validation results pass through the shared fields reader,
' XMLstructurevalid and strTemp, which the event handler fills. The saving handlers choose a path
' from booFisierNou, strFisierDeschis and the form title, all of which OpenFile and the new-file
' handler set. Land and building areas come from the shoelace formula in Area.
Imports System.Data.SqlTypes
Imports System.Xml.XPath
Imports System.Xml
Imports System.IO
Imports System.Data
Imports System.Security.Cryptography
Imports GeoAPI.Geometries
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports GeoAPI
Imports NetTopologySuite.GeometriesGraph

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub FisierNouToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FisierNouToolStripMenuItem.Click
        Dim intrez As MsgBoxResult

        ' With no Land rows the handler does nothing at all: the form is not cleared and the flags
        ' and title stay as they are.
        If _cgfile.Land.Rows.Count > 0 Then
            intrez = MsgBox("Salvati modificarile curente ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Generare CP")
            If intrez = MsgBoxResult.Yes Then

                ' The title equals strFrmText only when no opened file name has been appended,
                ' because OpenFile sets it to strFrmText + " - " + filename. That decides the
                ' second argument given to SaveData.
                If Me.Text = strFrmText Then
                    ' The suggested file name comes from the first Land row's CADGENNO plus the
                    ' .CGXML extension.
                    SaveData(_cgfile.Land.Item(0).CADGENNO.ToString + ".CGXML", True)
                Else
                    SaveData(_cgfile.Land.Item(0).CADGENNO.ToString + ".CGXML", False)
                End If
            End If
            ' This reset runs whether the user answered Yes or No. Answering No drops the unsaved
            ' changes.
            NewFile()
            clearAll()
            booFisierNou = True
            Me.Text = strFrmText
        End If
    End Sub


    Private Sub DeschideFisierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeschideFisierToolStripMenuItem.Click
        Dim objFileDialog As New OpenFileDialog
        objFileDialog.FileName = ""
        objFileDialog.Filter = "Fisier CGXML 2.0(*.CGXML)|*.CGXML"
        objFileDialog.CheckPathExists = True
        objFileDialog.CheckFileExists = True
        objFileDialog.Multiselect = False
        If objFileDialog.ShowDialog(Me) = DialogResult.OK Then
            OpenFile(objFileDialog.FileName)
        End If
    End Sub

    Private Sub OpenFile(ByVal filename As String)
        _cgfile = New CGXML
        ' Constraints are off so rows that break keys or relations still load. Only a
        ' ConstraintException or a failed validation stops the open, and either leaves the new,
        ' empty dataset in _cgfile.
        _cgfile.EnforceConstraints = False
        Try
            ' Validation must come first, because the schema check reads the raw XML before any
            ' row reaches the dataset. An UnauthorizedAccessException rethrown inside it is not
            ' caught here and leaves this method.
            ValidatingProcess("", filename)
            If Not XMLstructurevalid Then
                MsgBox("Fisier CGXML invalid" + vbCrLf + strTemp, MsgBoxStyle.Critical, "Validare schema CG")
                Return
            End If
            ' IgnoreSchema loads the data into the typed dataset's existing tables and ignores any
            ' inline schema in the file.
            _cgfile.ReadXml(filename, System.Data.XmlReadMode.IgnoreSchema)
        Catch exc As ConstraintException
            MsgBox(exc.Message, MsgBoxStyle.Critical, "Validare schema CG")
            Return
        End Try

        ' Post-load fixes and the refresh run only after a successful read, and before the file
        ' name is recorded.
        CorrectAddress()
        VIEWMAP.Filtered = False
        tlbCleanFilter.Enabled = False
        tlbCleanSelection.Enabled = False
        RefreshAll()

        strFisierDeschis = filename
        ' Clearing booFisierNou makes the Save handler overwrite strFisierDeschis instead of
        ' building a name from CADGENNO.
        booFisierNou = False
        Me.Text = strFrmText + " - " + filename
    End Sub

    Private Sub ValidatingProcess(ByVal XSDPath As String, ByVal XMLPath As String)
        Try
            'Create a xmltextreader instance with the XML data file
            reader = New XmlTextReader(XMLPath)
            ' With no resolver, external entities and references in the file are not fetched.
            reader.XmlResolver = Nothing
            'Will store the validation status 
            XMLstructurevalid = True
            strTemp = ""
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            ' The schema is read from a resource embedded in the running assembly, not from disk.
            Dim stream As System.IO.Stream = asm.GetManifestResourceStream("GenerareCG.CGXMLSchema.xsd")

            Dim Schema_streamReader As New StreamReader(stream)
            Dim validator As XmlReader
            'create a settings instance to define the validation options
            Dim S_Schema As New XmlSchema
            ' Errors raised while loading the schema go to the same handler as document errors, so
            ' they also mark the file invalid.
            S_Schema = XmlSchema.Read(Schema_streamReader, AddressOf ReaderSettings_ValidationEventHandler)
            Dim ReadSettings As New XmlReaderSettings
            ReadSettings.ValidationType = ValidationType.Schema

            'toggle this option to enable/disable use of schema to control validation
            ReadSettings.ValidationType = ValidationType.DTD
            ReadSettings.CheckCharacters = True
            ReadSettings.Schemas.Add(S_Schema)
            AddHandler ReadSettings.ValidationEventHandler, AddressOf ReaderSettings_ValidationEventHandler
            ' The validating reader wraps the shared reader field. The handler reads its
            ' LineNumber and LinePosition, so the field must be assigned before any event fires.
            validator = XmlReader.Create(reader, ReadSettings)

            'Read the XML Doc
            Do While (validator.Read)
            Loop

        Catch exc As UnauthorizedAccessException
            'Toggle this statement to either throw or catch the exception
            'When there is an access denied error
            XMLstructurevalid = False
            ' Access-denied errors are rethrown to the caller after the file is marked invalid.
            Throw exc
        Catch Except As Exception

            ' Any other failure marks the file invalid but adds nothing to strTemp. The message
            ' shown by OpenFile then lists only errors collected before the failure.
            XMLstructurevalid = False
            reader.Close()

        Finally
            reader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Only errors are counted; warnings neither change XMLstructurevalid nor add text. Each error
    ''' appends one line with the position of the shared reader followed by the message.
    ''' </summary>
    Private Sub ReaderSettings_ValidationEventHandler(ByVal sender As Object, _
            ByVal args As System.Xml.Schema.ValidationEventArgs)

        'Display any warnings or errors
        If args.Severity = Schema.XmlSeverityType.Error Then

            strTemp += "Linia: " + CStr(reader.LineNumber) + " - Pozitia: " + reader.LinePosition.ToString + " - " + args.Message.ToString() + vbCr + vbLf
            XMLstructurevalid = False
        End If
    End Sub

    Private Sub SalveazaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalveazaToolStripMenuItem.Click

        ' Saving needs at least one Land row, because the default file name is built from the
        ' first row's CADGENNO.
        If _cgfile.Land.Rows.Count <= 0 Then
            MsgBox("Nu ati introdus nici un imobil", MsgBoxStyle.Critical, "Input incorect")
            Return
        End If

        ' A file that was opened is written back to its own path. A new file gets a name built
        ' from CADGENNO.
        If Not booFisierNou Then
            SaveData(strFisierDeschis, False)
        Else
            SaveData(_cgfile.Land.Item(0).CADGENNO.ToString + ".CGXML", True)
        End If
    End Sub

    Private Sub SalveazaCaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalveazaCaToolStripMenuItem.Click
        If _cgfile.Land.Rows.Count <= 0 Then
            MsgBox("Nu ati introdus nici un imobil", MsgBoxStyle.Critical, "Input incorect")
            Return
        End If

        ' Unlike Save, this handler always uses the CADGENNO-based name with True, even when a
        ' file was opened.
        SaveData(_cgfile.Land.Item(0).CADGENNO.ToString + ".CGXML", True)
    End Sub


    Private Sub RedesenareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedesenareToolStripMenuItem.Click
        RepopulateGraphic(VIEWMAP.Errors)
    End Sub

    Private Sub DespreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DespreToolStripMenuItem.Click
        Dim frmAbout As New frmAbout
        frmAbout.ShowDialog(Me)
    End Sub
    Private Sub SetariToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetariToolStripMenuItem.Click
        Dim frmOptions As New frmOptions
        frmOptions.ShowDialog(Me)
        ' Settings are reloaded after the dialog closes, whatever button closed it.
        GetSettings()
    End Sub
    Private Sub InverseazaXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InverseazaXToolStripMenuItem.Click
        Dim i As Integer
        Dim x As Double
        ' Swaps X and Y in place for every point, so running it twice restores the data. Areas
        ' keep their value because Area returns an absolute value and the swap only reverses the
        ' ring's direction.
        For i = 0 To _cgfile.Points.Rows.Count - 1
            x = _cgfile.Points.Rows.Item(i).Item("X")
            _cgfile.Points.Rows.Item(i).Item("X") = _cgfile.Points.Rows.Item(i).Item("Y")
            _cgfile.Points.Rows.Item(i).Item("Y") = x
        Next
        RefreshAll()
    End Sub

#Region "Populare controale"
    ''' <summary>
    ''' Shared, so it depends only on the row and _nomenclator. Any exception, such as a null typed
    ''' field or a missing Locality or County match, returns "EROARE ADRESA" instead of propagating.
    ''' </summary>
    Public Shared Function ShowAddress(ByVal address As CGXML.AddressRow) As String
        If address Is Nothing Then Return ""
        Dim returnaddress As String = ""
        Try

            ' An empty SIRSUP skips the lookups entirely, and the result is then just DESCRIPTION,
            ' or an empty string.
            If address.SIRSUP.Length.CompareTo(0) <> 0 Then


                ' The Admin row is found first by SIRSUP. Its column 1 selects the County row,
                ' whose column 2 gives the county name.
                If _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRSUP).Length > 0 Then
                    returnaddress = "judet " & _nomenclator.Tables("County").Select("SIRUTA=" & _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRSUP)(0).Item(1))(0).Item(2) & ", UAT " & _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRSUP)(0).Item("NAME")
                ElseIf _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRUTA).Length > 0 Then
                    returnaddress = "judet " & _nomenclator.Tables("County").Select("SIRUTA=" & _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRUTA)(0).Item(1))(0).Item(2) & ", UAT " & _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRUTA)(0).Item("NAME")
                    ' If the match was made through SIRUTA, the row is changed in place so that
                    ' SIRSUP equals SIRUTA, and later calls take the first branch.
                    address.SIRSUP = address.SIRUTA
                Else
                    returnaddress = "Nomenclatorul folosit la crearea acestui CGXML nu mai corespunde cu noile nomenclatoare privind SIRUTA localitatilor si unitatilor teritorial administrative."
                    Return returnaddress
                End If
                ' The locality name is added only for INTRAVILAN addresses, looked up by SIRUTA in
                ' the Locality table.
                If address.INTRAVILAN Then returnaddress = returnaddress + ", localitate " & _nomenclator.Tables("Locality").Select("SIRUTA=" + address.SIRUTA)(0).Item("NAME")

                ' Each optional part is appended only when non-empty, giving text such as "judet
                ' ..., UAT ..., str. ..., nr. ...".
                If Not address.DISTRICTTYPE = "" Then returnaddress += ", " + LCase(address.DISTRICTTYPE) + " " + address.DISTRICTNAME
                If Not address.STREETTYPE = "" Then returnaddress += ", " + LCase(address.STREETTYPE) + " " + address.STREETNAME
                If Not address.POSTALNUMBER = "" Then returnaddress += ", nr. " + address.POSTALNUMBER
                If Not address.ZIPCODE = "" Then returnaddress += ", Cod postal " + address.ZIPCODE
                If Not address.IsSECTIONNull AndAlso Not (address.SECTION.Trim = "") Then returnaddress += ", tronson " + address.SECTION
                If Not address.BLOCK = "" Then returnaddress += ", bl. " + address.BLOCK
                If Not address.ENTRY = "" Then returnaddress += ", sc. " + address.ENTRY
                If Not address.FLOOR = "" Then returnaddress += ", et. " + address.FLOOR
                If Not address.APNO = "" Then returnaddress += ", ap. " + address.APNO
                If Not address.DESCRIPTION = "" Then returnaddress += ", (" + address.DESCRIPTION + ")"
            Else
                If Not address.DESCRIPTION = "" Then returnaddress += address.DESCRIPTION
            End If
            Return returnaddress
        Catch ex As Exception
            Return "EROARE ADRESA"
        End Try
    End Function


    ''' <summary>
    ''' Rows before the first matching row are deselected. The matching row is selected, and rows
    ''' after it keep their current selection. Int16 indexes cap the loop at 32767 rows.
    ''' </summary>
    Private Sub selecteazaRand(ByRef grid As DataGridView, ByRef strSelect As String, ByVal intColoana As Int16)
        Dim intRand As Int16
        For intRand = 0 To grid.Rows.Count - 1
            If grid.Rows(intRand).Cells(intColoana).Value = strSelect Then
                grid.Rows(intRand).Selected = True
                Exit For
            Else
                grid.Rows(intRand).Selected = False
            End If
        Next
    End Sub

    Private Sub selecteazaRand(ByRef grid As DataGridView, ByRef strSelect1 As String, ByRef strSelect2 As String, ByVal intColoana1 As Int16, ByVal intColoana2 As Int16)
        Dim intRand As Int16
        For intRand = 0 To grid.Rows.Count - 1
            ' Both cells must match; the And operator evaluates both comparisons before combining
            ' them.
            If grid.Rows(intRand).Cells(intColoana1).Value = strSelect1 And grid.Rows(intRand).Cells(intColoana2).Value = strSelect2 Then
                grid.Rows(intRand).Selected = True
                Exit For
            Else
                grid.Rows(intRand).Selected = False
            End If
        Next
    End Sub

    Private Sub PopulateDictionaries()
        Dim dictionaries, dictionariesQUOTA As DataTable
        ' Working on a copy keeps the default rows and the filter below out of the shared
        ' nomenclator table.
        dictionaries = _nomenclator.Tables("Dictionary").Copy
        dictionaries.DefaultView.RowFilter = "DICTIONARYCODE= 'QUOTA_TYPE'"
        dictionariesQUOTA = _nomenclator.Tables("Dictionary").Copy
        dictionariesQUOTA.DefaultView.RowFilter = "DICTIONARYCODE='DOCT'"

        ' When the nomenclator has no QUOTA_TYPE entries, three default quota types are added to
        ' the copy only.
        If dictionaries.DefaultView.Count = 0 Then
            Dim row As DataRow
            For i As Integer = 0 To 2
                row = dictionaries.NewRow()
                row.Item("DICTIONARYNAME") = "Tip cota"
                row.Item("DICTIONARYCODE") = "QUOTA_TYPE"
                If i = 0 Then
                    row.Item("DICTIONARYITEMCODE") = "ABSOLUTE_QUOTA"
                    row.Item("DICTIONARYITEMNAME") = "MP"
                ElseIf i = 1 Then
                    row.Item("DICTIONARYITEMCODE") = "FRACTION_QUOTA"
                    row.Item("DICTIONARYITEMNAME") = "FRACTIONAR"
                Else
                    row.Item("DICTIONARYITEMCODE") = "PERCENTAGE_QUOTA"
                    row.Item("DICTIONARYITEMNAME") = "PROCENTUAL"
                End If
                dictionaries.Rows.Add(row)
            Next
        End If

        With Me.cboCommonPartsType
            ' Binding to a DataTable uses its DefaultView, so only rows passing the QUOTA_TYPE
            ' filter appear in the list.
            .DataSource = dictionaries
            .DisplayMember = "DICTIONARYITEMNAME"
            .ValueMember = "DICTIONARYITEMCODE"
        End With

        With Me.cboLANDDIVISIONTYPE
            .DataSource = dictionaries
            .DisplayMember = "DICTIONARYITEMNAME"
            .ValueMember = "DICTIONARYITEMCODE"
        End With
        NonSortableGrid(dgParcels)
        NonSortableGrid(dgBuildings)
        NonSortableGrid(dgIndividualUnit)
        NonSortableGrid(dgCoords)
    End Sub

    Private Sub PopulateControls()
        If Not _cgfile Is Nothing AndAlso _cgfile.Land.Rows.Count > 0 Then
            ' MEASUREDAREA of the first Land row is recomputed from its points and written back
            ' into the dataset each time the controls are filled.
            _cgfile.Land.Item(0).MEASUREDAREA = LandArea(_cgfile.Land.Item(0).LANDID)
            txtCADGENNO.Text = _cgfile.Land.Item(0).CADGENNO.ToString
            txtCADSECTOR.Text = _cgfile.Land.Item(0).CADSECTOR.ToString
            If Not _cgfile.Land.Item(0).IsNOTESNull Then txtNOTES.Text = _cgfile.Land.Item(0).NOTES.ToString
        Else
            txtCADGENNO.Text = ""
            txtCADSECTOR.Text = ""
            txtNOTES.Text = ""
        End If
    End Sub
    Private Sub NonSortableGrid(ByVal dg As DataGridView)
        Dim i As Integer
        For i = 0 To dg.Columns.Count - 1
            dg.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Takes every point with the given BUILDINGID in the order Select returns them, and rounds the
    ''' area to a whole number. No points gives 0.
    ''' </summary>
    Public Function BuildingArea(ByVal buildingid As Integer) As Double
        Dim xlist As New ArrayList
        Dim ylist As New ArrayList
        Dim drpoints As DataRow()
        drpoints = _cgfile.Points.Select("BUILDINGID = " & buildingid)
        Dim i As Integer
        For i = 0 To drpoints.Length - 1
            xlist.Add(DirectCast(drpoints(i), CGXML.PointsRow).X)
            ylist.Add(DirectCast(drpoints(i), CGXML.PointsRow).Y)
        Next
        If xlist.Count > 0 Then
            Return Math.Round(Area(xlist, ylist), 0)
        Else
            Return 0
        End If
    End Function
    

    ''' <summary>
    ''' Treats the land's points as one or more rings, each closed when a later point repeats the
    ''' ring's first point at 3-decimal precision. The first closed ring gives the outer area; every
    ''' later closed ring is subtracted from it. For A,B,C,A then D,E,F,D: PCLarea = Area(ABCA) -
    ''' Area(DEFD). If no ring ever closes, the area of all points is used.
    ''' </summary>
    Public Function LandArea(ByVal landid As Integer) As Double
        Dim xlist As New ArrayList
        Dim ylist As New ArrayList
        Dim coord As New GeoAPI.Geometries.Coordinate
        Dim startPoint As Boolean = False
        Dim isPCL As Boolean = False
        Dim indexEndPoint As Integer
        Dim drpoints As DataRow()
        Dim totalarea As Double = 0
        Dim PCLarea As Double = 0
        drpoints = _cgfile.Points.Select("IMMOVABLEID = " & landid)
        Dim i As Integer
        For i = 0 To drpoints.Length - 1
            If i = 0 Then
                coord.X = Math.Round(DirectCast(drpoints(i), CGXML.PointsRow).X, 3)
                coord.Y = Math.Round(DirectCast(drpoints(i), CGXML.PointsRow).Y, 3)
                xlist.Add(DirectCast(drpoints(i), CGXML.PointsRow).X)
                ylist.Add(DirectCast(drpoints(i), CGXML.PointsRow).Y)
            End If
            If Not i = 0 Then
                xlist.Add(DirectCast(drpoints(i), CGXML.PointsRow).X)
                ylist.Add(DirectCast(drpoints(i), CGXML.PointsRow).Y)
            End If

            ' The point after a closure starts a new ring and becomes the coordinate that must be
            ' repeated to close it.
            If Not i = 0 And startPoint Then
                coord.X = Math.Round(DirectCast(drpoints(i), CGXML.PointsRow).X, 3)
                coord.Y = Math.Round(DirectCast(drpoints(i), CGXML.PointsRow).Y, 3)
                isPCL = True
                startPoint = False
            End If

            ' The check is skipped on the first point of each ring, including i=1 while
            ' indexEndPoint is still 0, so a ring's opening point cannot close it.
            If Not i = 0 And Not i = indexEndPoint + 1 Then
                If coord.X = Math.Round(DirectCast(drpoints(i), CGXML.PointsRow).X, 3) And _
                    coord.Y = Math.Round(DirectCast(drpoints(i), CGXML.PointsRow).Y, 3) Then
                    startPoint = True
                    indexEndPoint = i
                    ' Only the first closed ring sets PCLarea, as long as its area was not 0.
                    If PCLarea = 0 Then
                        PCLarea = Area(xlist, ylist)
                        xlist = New ArrayList
                        ylist = New ArrayList
                    End If
                End If
            End If

            If isPCL And startPoint Then

                ' Area returns absolute values, so each later ring reduces the total whatever its
                ' direction. Points after the last closed ring are ignored once an outer area
                ' exists.
                PCLarea = PCLarea - Area(xlist, ylist)
                xlist = New ArrayList
                ylist = New ArrayList
            End If

        Next
        If PCLarea = 0 Then
            If xlist.Count > 0 Then
                PCLarea = Math.Round(Area(xlist, ylist), 0)
            Else
                Return 0
            End If
        End If
        Return Math.Round(PCLarea, 0)
    End Function

    ''' <summary>
    ''' Uses all of the land's points as a single polygon, with no ring splitting.
    ''' </summary>
    Public Function LandArea_old(ByVal landid As Integer) As Double
        Dim xlist As New ArrayList
        Dim ylist As New ArrayList
        Dim drpoints As DataRow()
        drpoints = _cgfile.Points.Select("IMMOVABLEID = " & landid)
        Dim i As Integer
        For i = 0 To drpoints.Length - 1
            xlist.Add(DirectCast(drpoints(i), CGXML.PointsRow).X)
            ylist.Add(DirectCast(drpoints(i), CGXML.PointsRow).Y)
        Next
        If xlist.Count > 0 Then
            Return Math.Round(Area(xlist, ylist), 0)
        Else
            Return 0
        End If
    End Function

    '  CALCULE 
    'coordinatele trebuie să fie asa cum se gasesc in fisierul xml 

    'la coord. Gauss-Kruger trebuie avuta în vedere proiectia cu falsul EST ( dreapta = Y) si NORD (sus = X)

    ' coordp(i,1) = xp in metri (X)
    ' coordp(i,2) = yp in metri (Y)
    '
    Public Function Area(ByVal x As ArrayList, ByVal y As ArrayList) As Double
        Dim intregr As Double
        Try
            Dim i As Integer
            Dim coordp(0, 0) As Double
            ' Row 0 holds the last point and rows 1..n hold the points in order, so every
            ' consecutive pair, including last-to-first, forms an edge. A repeated closing point
            ' adds only a zero-length edge.
            ReDim coordp(x.Count, 2)
            For i = x.Count - 1 To 0 Step -1
                coordp(i + 1, 1) = x.Item(i)
                coordp(i + 1, 2) = y.Item(i)
            Next
            coordp(0, 1) = x(x.Count - 1)
            coordp(0, 2) = y(y.Count - 1)

            'Calcul suprafetelor

            For i = 0 To x.Count - 1
                ' Shoelace sum of x_i*y_(i+1) - x_(i+1)*y_i. For the square
                ' (0,0),(10,0),(10,10),(0,10) the terms are 0, 0, 100 and 100, and half the sum is
                ' 100.
                intregr = intregr + coordp(i, 1) * coordp(i + 1, 2) - coordp(i + 1, 1) * coordp(i, 2)
            Next
            Return System.Math.Abs(intregr / 2)
        Catch ex As Exception
            ' Empty lists make x(x.Count - 1) throw, so they return 0, as does any non-numeric
            ' entry.
            Return 0
        End Try


    End Function

#Region "Calculate Area Values"
    Public Function CalculateBuildingTotalArea() As Double
        Dim totalarea As Double = 0

        Dim drBuilding As DataRow
        Dim drsBuilding As DataRow()

        drsBuilding = _cgfile.Building.Select("LANDID=" + currentlandid.ToString)
        For Each drBuilding In drsBuilding
            ' Only buildings with at least three points are recomputed and counted. Others keep
            ' their stored MEASUREDAREA and add nothing to the total.
            If _cgfile.Points.Select("BUILDINGID=" + drBuilding("BUILDINGID").ToString).Length > 2 Then
                DirectCast(drBuilding, CGXML.BuildingRow).MEASUREDAREA = Math.Round(BuildingArea(DirectCast(drBuilding, CGXML.BuildingRow).BUILDINGID), 0)
                totalarea += DirectCast(drBuilding, CGXML.BuildingRow).MEASUREDAREA
            End If

        Next
        Return totalarea

    End Function
    Public Function CalculateParcelTotalArea() As Double
        Dim totalarea As Double = 0

        Dim drParcel As DataRow
        Dim drsParcel As DataRow()

        drsParcel = _cgfile.Parcel.Select("LANDID=" + currentlandid.ToString)
        For Each drParcel In drsParcel

            ' Parcels are not recomputed; their stored MEASUREDAREA values are summed for the
            ' current land only.
            totalarea += DirectCast(drParcel, CGXML.ParcelRow).MEASUREDAREA

        Next
        Return totalarea
    End Function

#End Region

#Region "Informatii generale"
    Public Function GetTotalTaxesValue() As Double
        Dim i As Integer
        Dim totaltaxval As Double = 0

        ' Sums TAXVALUE over every building in the file, not only those of currentlandid.
        For i = 0 To _cgfile.Building.Rows.Count - 1

            totaltaxval += DirectCast(_cgfile.Building.Rows.Item(i), CGXML.BuildingRow).TAXVALUE
        Next
        Return totaltaxval

    End Function

    Public Function GetTotalMeasuredArea() As Double
        Dim i As Integer
        Dim totarea As Double = 0

        ' Uses the stored MEASUREDAREA of every building in the file. Values are current only if
        ' they were recomputed beforehand, for example by CalculateBuildingTotalArea.
        For i = 0 To _cgfile.Building.Rows.Count - 1

            totarea += DirectCast(_cgfile.Building.Rows.Item(i), CGXML.BuildingRow).MEASUREDAREA
        Next
        Return totarea

    End Function

#End Region

End Class
