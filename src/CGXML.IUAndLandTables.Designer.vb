Option Strict Off
Option Explicit On

Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LandDataTable
        Inherits Global.System.Data.TypedTableBase(Of LandRow)

        Private columnLANDID As Global.System.Data.DataColumn

        Private columnCADSECTOR As Global.System.Data.DataColumn

        Private columnADDRESSID As Global.System.Data.DataColumn

        Private columnMEASUREDAREA As Global.System.Data.DataColumn

        Private columnPARCELLEGALAREA As Global.System.Data.DataColumn

        Private columnISNEW As Global.System.Data.DataColumn

        Private columnFILEID As Global.System.Data.DataColumn

        Private columnBUILDINGLEGALAREA As Global.System.Data.DataColumn

        Private columnTAXVALUE As Global.System.Data.DataColumn

        Private columnNOTES As Global.System.Data.DataColumn

        Private columnENCLOSED As Global.System.Data.DataColumn

        Private columnCOAREA As Global.System.Data.DataColumn

        Private columnE2IDENTIFIER As Global.System.Data.DataColumn

        Private columnPAPERCADNO As Global.System.Data.DataColumn

        Private columnPAPERLBNO As Global.System.Data.DataColumn

        Private columnTOPONO As Global.System.Data.DataColumn

        Private columnCADGENNO As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LANDIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANDID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CADSECTORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCADSECTOR
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ADDRESSIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnADDRESSID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MEASUREDAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMEASUREDAREA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PARCELLEGALAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPARCELLEGALAREA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ISNEWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISNEW
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FILEIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFILEID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property BUILDINGLEGALAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDINGLEGALAREA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TAXVALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAXVALUE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOTES
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ENCLOSEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENCLOSED
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property COAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOAREA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property E2IDENTIFIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnE2IDENTIFIER
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PAPERCADNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAPERCADNO
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PAPERLBNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAPERLBNO
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TOPONOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOPONO
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CADGENNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCADGENNO
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LandRow
            Get
                Return CType(Me.Rows(index), LandRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LandRowChanging As LandRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LandRowChanged As LandRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LandRowDeleting As LandRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LandRowDeleted As LandRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddLandRow(ByVal row As LandRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddLandRow(ByVal CADSECTOR As String, ByVal parentAddressRowByFK_Address_Immovable As AddressRow, ByVal MEASUREDAREA As Double, ByVal PARCELLEGALAREA As Double, ByVal ISNEW As Boolean, ByVal parentFileDescriptionRowByFK_FileDescription_Land As FileDescriptionRow, ByVal BUILDINGLEGALAREA As Double, ByVal TAXVALUE As Double, ByVal NOTES As String, ByVal ENCLOSED As Boolean, ByVal COAREA As Boolean, ByVal E2IDENTIFIER As String, ByVal PAPERCADNO As String, ByVal PAPERLBNO As String, ByVal TOPONO As String, ByVal CADGENNO As String) As LandRow
            Dim rowLandRow As LandRow = CType(Me.NewRow, LandRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, CADSECTOR, Nothing, MEASUREDAREA, PARCELLEGALAREA, ISNEW, Nothing, BUILDINGLEGALAREA, TAXVALUE, NOTES, ENCLOSED, COAREA, E2IDENTIFIER, PAPERCADNO, PAPERLBNO, TOPONO, CADGENNO}
            If (Not (parentAddressRowByFK_Address_Immovable) Is Nothing) Then
                columnValuesArray(2) = parentAddressRowByFK_Address_Immovable(0)
            End If
            If (Not (parentFileDescriptionRowByFK_FileDescription_Land) Is Nothing) Then
                columnValuesArray(6) = parentFileDescriptionRowByFK_FileDescription_Land(6)
            End If
            rowLandRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLandRow)
            Return rowLandRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByLANDID(ByVal LANDID As Integer) As LandRow
            Return CType(Me.Rows.Find(New Object() {LANDID}), LandRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LandDataTable = CType(MyBase.Clone, LandDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LandDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnLANDID = MyBase.Columns("LANDID")
            Me.columnCADSECTOR = MyBase.Columns("CADSECTOR")
            Me.columnADDRESSID = MyBase.Columns("ADDRESSID")
            Me.columnMEASUREDAREA = MyBase.Columns("MEASUREDAREA")
            Me.columnPARCELLEGALAREA = MyBase.Columns("PARCELLEGALAREA")
            Me.columnISNEW = MyBase.Columns("ISNEW")
            Me.columnFILEID = MyBase.Columns("FILEID")
            Me.columnBUILDINGLEGALAREA = MyBase.Columns("BUILDINGLEGALAREA")
            Me.columnTAXVALUE = MyBase.Columns("TAXVALUE")
            Me.columnNOTES = MyBase.Columns("NOTES")
            Me.columnENCLOSED = MyBase.Columns("ENCLOSED")
            Me.columnCOAREA = MyBase.Columns("COAREA")
            Me.columnE2IDENTIFIER = MyBase.Columns("E2IDENTIFIER")
            Me.columnPAPERCADNO = MyBase.Columns("PAPERCADNO")
            Me.columnPAPERLBNO = MyBase.Columns("PAPERLBNO")
            Me.columnTOPONO = MyBase.Columns("TOPONO")
            Me.columnCADGENNO = MyBase.Columns("CADGENNO")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnLANDID = New Global.System.Data.DataColumn("LANDID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANDID)
            Me.columnCADSECTOR = New Global.System.Data.DataColumn("CADSECTOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCADSECTOR)
            Me.columnADDRESSID = New Global.System.Data.DataColumn("ADDRESSID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDRESSID)
            Me.columnMEASUREDAREA = New Global.System.Data.DataColumn("MEASUREDAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMEASUREDAREA)
            Me.columnPARCELLEGALAREA = New Global.System.Data.DataColumn("PARCELLEGALAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARCELLEGALAREA)
            Me.columnISNEW = New Global.System.Data.DataColumn("ISNEW", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISNEW)
            Me.columnFILEID = New Global.System.Data.DataColumn("FILEID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFILEID)
            Me.columnBUILDINGLEGALAREA = New Global.System.Data.DataColumn("BUILDINGLEGALAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUILDINGLEGALAREA)
            Me.columnTAXVALUE = New Global.System.Data.DataColumn("TAXVALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAXVALUE)
            Me.columnNOTES = New Global.System.Data.DataColumn("NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTES)
            Me.columnENCLOSED = New Global.System.Data.DataColumn("ENCLOSED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENCLOSED)
            Me.columnCOAREA = New Global.System.Data.DataColumn("COAREA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOAREA)
            Me.columnE2IDENTIFIER = New Global.System.Data.DataColumn("E2IDENTIFIER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE2IDENTIFIER)
            Me.columnPAPERCADNO = New Global.System.Data.DataColumn("PAPERCADNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAPERCADNO)
            Me.columnPAPERLBNO = New Global.System.Data.DataColumn("PAPERLBNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAPERLBNO)
            Me.columnTOPONO = New Global.System.Data.DataColumn("TOPONO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOPONO)
            Me.columnCADGENNO = New Global.System.Data.DataColumn("CADGENNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCADGENNO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLANDID}, True))
            Me.columnLANDID.AutoIncrement = True
            Me.columnLANDID.AutoIncrementSeed = 1
            Me.columnLANDID.AllowDBNull = False
            Me.columnLANDID.Unique = True
            Me.columnLANDID.Caption = "ID-ul unic al terenului "
            Me.columnCADSECTOR.Caption = "Sectorul cadastral in care se afla terenul"
            Me.columnCADSECTOR.MaxLength = 200
            Me.columnADDRESSID.Caption = "ID-ul adresei terenului "
            Me.columnMEASUREDAREA.AllowDBNull = False
            Me.columnMEASUREDAREA.Caption = "Suprafata masurata teren "
            Me.columnMEASUREDAREA.DefaultValue = CType(0, Double)
            Me.columnPARCELLEGALAREA.Caption = "Supratafata totala din acte teren"
            Me.columnISNEW.Caption = "Valoare booleana tip teren nou"
            Me.columnISNEW.DefaultValue = CType(True, Boolean)
            Me.columnFILEID.Caption = "ID-ul descrierii fisierului CP de care se leaga terenul"
            Me.columnBUILDINGLEGALAREA.Caption = "Suprafata totala din acte constructii "
            Me.columnTAXVALUE.Caption = "Valoare de impozitare "
            Me.columnNOTES.Caption = "Comentarii/Mentiuni teren"
            Me.columnNOTES.MaxLength = 2000
            Me.columnE2IDENTIFIER.Caption = "Identificatorul electronic apartinand sistemului ETERRA"
            Me.columnE2IDENTIFIER.MaxLength = 200
            Me.columnPAPERCADNO.Caption = "Numar cadastral hartie "
            Me.columnPAPERCADNO.MaxLength = 200
            Me.columnPAPERLBNO.Caption = "Numar carte funciara hartie"
            Me.columnPAPERLBNO.MaxLength = 200
            Me.columnTOPONO.Caption = "Numar topografic"
            Me.columnTOPONO.MaxLength = 200
            Me.columnCADGENNO.Caption = "Numar cadastru general "
            Me.columnCADGENNO.MaxLength = 200
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewLandRow() As LandRow
            Return CType(Me.NewRow, LandRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LandRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LandRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LandRowChanged(Me, New LandRowChangeEvent(CType(e.Row, LandRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LandRowChanging(Me, New LandRowChangeEvent(CType(e.Row, LandRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LandRowDeleted(Me, New LandRowChangeEvent(CType(e.Row, LandRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LandRowDeleting(Me, New LandRowChangeEvent(CType(e.Row, LandRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveLandRow(ByVal row As LandRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CGXML = New CGXML()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LandDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If


                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class IUDataTable
        Inherits Global.System.Data.TypedTableBase(Of IURow)

        Private columnIUID As Global.System.Data.DataColumn

        Private columnBUILDINGID As Global.System.Data.DataColumn

        Private columnIDENTIFIER As Global.System.Data.DataColumn

        Private columnSECTION As Global.System.Data.DataColumn

        Private columnAPNO As Global.System.Data.DataColumn

        Private columnENTRY As Global.System.Data.DataColumn

        Private columnMEASUREDAREA As Global.System.Data.DataColumn

        Private columnTOTALAREA As Global.System.Data.DataColumn

        Private columnLANDINDIVISIONAREA As Global.System.Data.DataColumn

        Private columnCOMMONPARTSAREA As Global.System.Data.DataColumn

        Private columnNOTES As Global.System.Data.DataColumn

        Private columnFLOOR As Global.System.Data.DataColumn

        Private columnLANDDIVISIONTYPE As Global.System.Data.DataColumn

        Private columnCOMMONPARTSTYPE As Global.System.Data.DataColumn

        Private columnROOMNO As Global.System.Data.DataColumn

        Private columnE2IDENTIFIER As Global.System.Data.DataColumn

        Private columnPAPERCADNO As Global.System.Data.DataColumn

        Private columnPAPERLBNO As Global.System.Data.DataColumn

        Private columnTOPONO As Global.System.Data.DataColumn

        Private columnCADGENNO As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "IU"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

    End Class

End Class
