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
        If doc.Element("Stereo30TX") IsNot Nothing Then _setari.Stereo30TX = CDbl(doc.Element("Stereo30TX"))
        If doc.Element("Stereo30TY") IsNot Nothing Then _setari.Stereo30TY = CDbl(doc.Element("Stereo30TY"))
        If doc.Element("Stereo30Rotatie") IsNot Nothing Then _setari.Stereo30Rotatie = CDbl(doc.Element("Stereo30Rotatie"))
        If doc.Element("Stereo30Scara") IsNot Nothing Then _setari.Stereo30Scara = CDbl(doc.Element("Stereo30Scara"))
    End Sub

    ''' <summary>
    ''' Writes the settings where GetSettings reads them.
    ''' </summary>
    Public Sub SaveSettings()
        Dim doc As New XElement("Setari", New XElement("NumarLucrare", _setari.NumarLucrare), _
            New XElement("Delimitatori", From d In _setari.Delimitatori Select New XElement("Delimitator", New XAttribute("valoare", d))), _
            New XElement("Stereo30TX", _setari.Stereo30TX), New XElement("Stereo30TY", _setari.Stereo30TY), _
            New XElement("Stereo30Rotatie", _setari.Stereo30Rotatie), New XElement("Stereo30Scara", _setari.Stereo30Scara))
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
    ''' <summary>
    ''' Stereo 1930 (Bucharest) to Stereo 70, a plane similarity: translations north (X) and east
    ''' (Y) in metres, rotation in degrees from north towards east, scale factor. The defaults are
    ''' the shift at University Square, Bucharest (N 337856.100, E 556666.937 in Stereo 1930;
    ''' N 326792.080, E 587892.944 in Stereo 70): approximate, the surveyor enters local parameters.
    ''' </summary>
    Public Stereo30TX As Double = -11064.02
    Public Stereo30TY As Double = 31226.007
    Public Stereo30Rotatie As Double = 0
    Public Stereo30Scara As Double = 1

    ''' <summary>
    ''' Converts a point (X north, Y east) from Stereo 1930 to Stereo 70 in place.
    ''' </summary>
    Public Sub Stereo30In70(ByRef x As Double, ByRef y As Double)
        Dim r As Double = Stereo30Rotatie * Math.PI / 180
        Dim x70 As Double = Stereo30TX + Stereo30Scara * (x * Math.Cos(r) - y * Math.Sin(r))
        y = Stereo30TY + Stereo30Scara * (x * Math.Sin(r) + y * Math.Cos(r))
        x = x70
    End Sub

    Public Shared ReadOnly Property CaleFisier() As String
        Get
            Return Path.Combine(Application.StartupPath, "Setari.xml")
        End Get
    End Property
End Class
