Imports System.IO

''' <summary>
''' Program-wide state: the open cadastral file, the nomenclator, the settings and the forms that
''' frmAdresa compares with its owner.
''' </summary>
Public Module modMain
    Public _cgfile As New CGXML
    Public _nomenclator As DataSet
    Public _setari As New Setari
    Public m_frmMain As Form
    Public m_frmPerson As Form

    ''' <summary>
    ''' Reads Setari.xml from the program's folder; a missing file leaves the defaults.
    ''' </summary>
    Public Sub GetSettings()
        _setari = New Setari
        Dim fisier As String = Setari.CaleFisier
        If Not File.Exists(fisier) Then Return
        Dim doc As XElement = XElement.Load(fisier)
        If doc.Element("NumarLucrare") IsNot Nothing Then _setari.NumarLucrare = CInt(doc.Element("NumarLucrare").Value)
        If doc.Element("Delimitatori") IsNot Nothing Then
            _setari.Delimitatori.Clear()
            For Each d As XElement In doc.Element("Delimitatori").Elements("Delimitator")
                _setari.Delimitatori.Add(d.Attribute("valoare").Value)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the settings where GetSettings reads them.
    ''' </summary>
    Public Sub SaveSettings()
        Dim doc As New XElement("Setari", New XElement("NumarLucrare", _setari.NumarLucrare), _
            New XElement("Delimitatori", From d In _setari.Delimitatori Select New XElement("Delimitator", New XAttribute("valoare", d))))
        doc.Save(Setari.CaleFisier)
    End Sub

    ''' <summary>
    ''' Loads the nomenclator (Dictionary, County, Admin, Locality and RightType) shipped in the
    ''' program's Data folder.
    ''' </summary>
    Public Sub ReadNomenclator()
        _nomenclator = New DataSet
        _nomenclator.ReadXml(Path.Combine(Path.Combine(Application.StartupPath, "Data"), "Nomenclator.xml"), XmlReadMode.ReadSchema)
    End Sub
End Module

''' <summary>
''' The program's settings, kept in Setari.xml next to the program.
''' </summary>
Public Class Setari
    Public NumarLucrare As Integer = 1
    ''' <summary>
    ''' Separators the coordinate paste tries, in this order.
    ''' </summary>
    Public Delimitatori As New List(Of String)(New String() {vbTab, ";", " ", ","})

    Public Shared ReadOnly Property CaleFisier() As String
        Get
            Return Path.Combine(Application.StartupPath, "Setari.xml")
        End Get
    End Property
End Class
