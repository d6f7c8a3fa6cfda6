Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BuildingDataTable
        Inherits Global.System.Data.TypedTableBase(Of BuildingRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBuildingRow(ByVal parentLandRowByFK_Immovable_Building As LandRow, ByVal parentAddressRowByFK_Address_Building As AddressRow, ByVal BUILDNO As Integer, ByVal MEASUREDAREA As Double, ByVal TOTALAREA As Double, ByVal BUILDINGDESTINATION As String, ByVal LEVELSNO As Integer, ByVal IUNO As Integer, ByVal TAXVALUE As Double, ByVal NOTES As String, ByVal ISLEGAL As Boolean, ByVal LEGALAREA As Double, ByVal E2IDENTIFIER As String, ByVal PAPERCADNO As String, ByVal PAPERLBNO As String, ByVal TOPONO As String, ByVal CADGENNO As String) As BuildingRow
            Dim rowBuildingRow As BuildingRow = CType(Me.NewRow,BuildingRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, BUILDNO, MEASUREDAREA, TOTALAREA, BUILDINGDESTINATION, LEVELSNO, IUNO, TAXVALUE, NOTES, ISLEGAL, LEGALAREA, E2IDENTIFIER, PAPERCADNO, PAPERLBNO, TOPONO, CADGENNO}
            If (Not (parentLandRowByFK_Immovable_Building) Is Nothing) Then
                columnValuesArray(1) = parentLandRowByFK_Immovable_Building(0)
            End If
            If (Not (parentAddressRowByFK_Address_Building) Is Nothing) Then
                columnValuesArray(2) = parentAddressRowByFK_Address_Building(0)
            End If
            rowBuildingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBuildingRow)
            Return rowBuildingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByBUILDINGID(ByVal BUILDINGID As Integer) As BuildingRow
            Return CType(Me.Rows.Find(New Object() {BUILDINGID}),BuildingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BuildingDataTable = CType(MyBase.Clone,BuildingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BuildingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBUILDINGID = MyBase.Columns("BUILDINGID")
            Me.columnLANDID = MyBase.Columns("LANDID")
            Me.columnADDRESSID = MyBase.Columns("ADDRESSID")
            Me.columnBUILDNO = MyBase.Columns("BUILDNO")
            Me.columnMEASUREDAREA = MyBase.Columns("MEASUREDAREA")
            Me.columnTOTALAREA = MyBase.Columns("TOTALAREA")
            Me.columnBUILDINGDESTINATION = MyBase.Columns("BUILDINGDESTINATION")
            Me.columnLEVELSNO = MyBase.Columns("LEVELSNO")
            Me.columnIUNO = MyBase.Columns("IUNO")
            Me.columnTAXVALUE = MyBase.Columns("TAXVALUE")
            Me.columnNOTES = MyBase.Columns("NOTES")
            Me.columnISLEGAL = MyBase.Columns("ISLEGAL")
            Me.columnLEGALAREA = MyBase.Columns("LEGALAREA")
            Me.columnE2IDENTIFIER = MyBase.Columns("E2IDENTIFIER")
            Me.columnPAPERCADNO = MyBase.Columns("PAPERCADNO")
            Me.columnPAPERLBNO = MyBase.Columns("PAPERLBNO")
            Me.columnTOPONO = MyBase.Columns("TOPONO")
            Me.columnCADGENNO = MyBase.Columns("CADGENNO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBUILDINGID = New Global.System.Data.DataColumn("BUILDINGID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUILDINGID)
            Me.columnLANDID = New Global.System.Data.DataColumn("LANDID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANDID)
            Me.columnADDRESSID = New Global.System.Data.DataColumn("ADDRESSID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDRESSID)
            Me.columnBUILDNO = New Global.System.Data.DataColumn("BUILDNO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUILDNO)
            Me.columnMEASUREDAREA = New Global.System.Data.DataColumn("MEASUREDAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMEASUREDAREA)
            Me.columnTOTALAREA = New Global.System.Data.DataColumn("TOTALAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALAREA)
            Me.columnBUILDINGDESTINATION = New Global.System.Data.DataColumn("BUILDINGDESTINATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUILDINGDESTINATION)
            Me.columnLEVELSNO = New Global.System.Data.DataColumn("LEVELSNO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEVELSNO)
            Me.columnIUNO = New Global.System.Data.DataColumn("IUNO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUNO)
            Me.columnTAXVALUE = New Global.System.Data.DataColumn("TAXVALUE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAXVALUE)
            Me.columnNOTES = New Global.System.Data.DataColumn("NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTES)
            Me.columnISLEGAL = New Global.System.Data.DataColumn("ISLEGAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISLEGAL)
            Me.columnLEGALAREA = New Global.System.Data.DataColumn("LEGALAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGALAREA)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Building_UQConstraint", New Global.System.Data.DataColumn() {Me.columnBUILDINGID}, true))
            Me.columnBUILDINGID.AutoIncrement = true
            Me.columnBUILDINGID.AutoIncrementSeed = 1
            Me.columnBUILDINGID.AllowDBNull = false
            Me.columnBUILDINGID.Unique = true
            Me.columnBUILDINGID.Caption = "ID-ul unic al constructiei"
            Me.columnLANDID.AllowDBNull = false
            Me.columnLANDID.Caption = "ID-ul terenului pe care se afla constructia "
            Me.columnADDRESSID.Caption = "ID-ul adresei constructiei "
            Me.columnBUILDNO.AllowDBNull = false
            Me.columnBUILDNO.Caption = "Numarul constructiei "
            Me.columnMEASUREDAREA.Caption = "Suprafata masurata a constructiei "
            Me.columnMEASUREDAREA.DefaultValue = CType(0,Double)
            Me.columnTOTALAREA.Caption = "Suprafata desfasurata a constructiei "
            Me.columnTOTALAREA.DefaultValue = CType(0,Double)
            Me.columnBUILDINGDESTINATION.Caption = "Cod grupa destinatie(Dictionar)"
            Me.columnBUILDINGDESTINATION.MaxLength = 50
            Me.columnLEVELSNO.Caption = "Numar nivele constructie "
            Me.columnIUNO.Caption = "Numar unitati individuale "
            Me.columnIUNO.DefaultValue = CType(0,Integer)
            Me.columnTAXVALUE.Caption = "Valoare de impozitare "
            Me.columnNOTES.Caption = "Comentarii/Mentiuni constructie "
            Me.columnNOTES.MaxLength = 2000
            Me.columnISLEGAL.AllowDBNull = false
            Me.columnISLEGAL.Caption = "Valoare booleana 'Are acte'"
            Me.columnISLEGAL.DefaultValue = CType(true,Boolean)
            Me.columnLEGALAREA.Caption = "Suprafata din acte a constructiei "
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewBuildingRow() As BuildingRow
            Return CType(Me.NewRow,BuildingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BuildingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BuildingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BuildingRowChanged(Me, New BuildingRowChangeEvent(CType(e.Row,BuildingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BuildingRowChanging(Me, New BuildingRowChangeEvent(CType(e.Row,BuildingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BuildingRowDeleted(Me, New BuildingRowChangeEvent(CType(e.Row,BuildingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BuildingRowDeleting(Me, New BuildingRowChangeEvent(CType(e.Row,BuildingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveBuildingRow(ByVal row As BuildingRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            attribute2.FixedValue = "BuildingDataTable"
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
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BuildingCommonPartsDataTable
        Inherits Global.System.Data.TypedTableBase(Of BuildingCommonPartsRow)
        
        Private columnBUILDINGCOMMONPARTID As Global.System.Data.DataColumn
        
        Private columnBUILDINGID As Global.System.Data.DataColumn
        
        Private columnCOMMONPARTTYPE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BuildingCommonParts"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUILDINGCOMMONPARTIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDINGCOMMONPARTID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUILDINGIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDINGID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COMMONPARTTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMONPARTTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As BuildingCommonPartsRow
            Get
                Return CType(Me.Rows(index),BuildingCommonPartsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingCommonPartsRowChanging As BuildingCommonPartsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingCommonPartsRowChanged As BuildingCommonPartsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingCommonPartsRowDeleting As BuildingCommonPartsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingCommonPartsRowDeleted As BuildingCommonPartsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddBuildingCommonPartsRow(ByVal row As BuildingCommonPartsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBuildingCommonPartsRow(ByVal parentBuildingRowByFK_Building_BuildingCommonParts As BuildingRow, ByVal COMMONPARTTYPE As String) As BuildingCommonPartsRow
            Dim rowBuildingCommonPartsRow As BuildingCommonPartsRow = CType(Me.NewRow,BuildingCommonPartsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, COMMONPARTTYPE}
            If (Not (parentBuildingRowByFK_Building_BuildingCommonParts) Is Nothing) Then
                columnValuesArray(1) = parentBuildingRowByFK_Building_BuildingCommonParts(0)
            End If
            rowBuildingCommonPartsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBuildingCommonPartsRow)
            Return rowBuildingCommonPartsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByBUILDINGCOMMONPARTID(ByVal BUILDINGCOMMONPARTID As Integer) As BuildingCommonPartsRow
            Return CType(Me.Rows.Find(New Object() {BUILDINGCOMMONPARTID}),BuildingCommonPartsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BuildingCommonPartsDataTable = CType(MyBase.Clone,BuildingCommonPartsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BuildingCommonPartsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBUILDINGCOMMONPARTID = MyBase.Columns("BUILDINGCOMMONPARTID")
            Me.columnBUILDINGID = MyBase.Columns("BUILDINGID")
            Me.columnCOMMONPARTTYPE = MyBase.Columns("COMMONPARTTYPE")
        End Sub
        
    End Class
    
End Class
