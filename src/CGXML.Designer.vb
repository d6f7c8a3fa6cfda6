Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AddressDataTable
        Inherits Global.System.Data.TypedTableBase(Of AddressRow)
        
        Private columnADDRESSID As Global.System.Data.DataColumn
        
        Private columnSIRSUP As Global.System.Data.DataColumn
        
        Private columnSIRUTA As Global.System.Data.DataColumn
        
        Private columnINTRAVILAN As Global.System.Data.DataColumn
        
        Private columnDISTRICTTYPE As Global.System.Data.DataColumn
        
        Private columnDISTRICTNAME As Global.System.Data.DataColumn
        
        Private columnSTREETTYPE As Global.System.Data.DataColumn
        
        Private columnSTREETNAME As Global.System.Data.DataColumn
        
        Private columnPOSTALNUMBER As Global.System.Data.DataColumn
        
        Private columnBLOCK As Global.System.Data.DataColumn
        
        Private columnENTRY As Global.System.Data.DataColumn
        
        Private columnFLOOR As Global.System.Data.DataColumn
        
        Private columnAPNO As Global.System.Data.DataColumn
        
        Private columnZIPCODE As Global.System.Data.DataColumn
        
        Private columnDESCRIPTION As Global.System.Data.DataColumn
        
        Private columnSECTION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAddressRow( _
                    ByVal SIRSUP As String,  _
                    ByVal SIRUTA As String,  _
                    ByVal INTRAVILAN As Boolean,  _
                    ByVal DISTRICTTYPE As String,  _
                    ByVal DISTRICTNAME As String,  _
                    ByVal STREETTYPE As String,  _
                    ByVal STREETNAME As String,  _
                    ByVal POSTALNUMBER As String,  _
                    ByVal BLOCK As String,  _
                    ByVal ENTRY As String,  _
                    ByVal FLOOR As String,  _
                    ByVal APNO As String,  _
                    ByVal ZIPCODE As String,  _
                    ByVal DESCRIPTION As String,  _
                    ByVal SECTION As String) As AddressRow
            Dim rowAddressRow As AddressRow = CType(Me.NewRow,AddressRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, SIRSUP, SIRUTA, INTRAVILAN, DISTRICTTYPE, DISTRICTNAME, STREETTYPE, STREETNAME, POSTALNUMBER, BLOCK, ENTRY, FLOOR, APNO, ZIPCODE, DESCRIPTION, SECTION}
            rowAddressRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAddressRow)
            Return rowAddressRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByADDRESSID(ByVal ADDRESSID As Integer) As AddressRow
            Return CType(Me.Rows.Find(New Object() {ADDRESSID}),AddressRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AddressDataTable = CType(MyBase.Clone,AddressDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AddressDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnADDRESSID = MyBase.Columns("ADDRESSID")
            Me.columnSIRSUP = MyBase.Columns("SIRSUP")
            Me.columnSIRUTA = MyBase.Columns("SIRUTA")
            Me.columnINTRAVILAN = MyBase.Columns("INTRAVILAN")
            Me.columnDISTRICTTYPE = MyBase.Columns("DISTRICTTYPE")
            Me.columnDISTRICTNAME = MyBase.Columns("DISTRICTNAME")
            Me.columnSTREETTYPE = MyBase.Columns("STREETTYPE")
            Me.columnSTREETNAME = MyBase.Columns("STREETNAME")
            Me.columnPOSTALNUMBER = MyBase.Columns("POSTALNUMBER")
            Me.columnBLOCK = MyBase.Columns("BLOCK")
            Me.columnENTRY = MyBase.Columns("ENTRY")
            Me.columnFLOOR = MyBase.Columns("FLOOR")
            Me.columnAPNO = MyBase.Columns("APNO")
            Me.columnZIPCODE = MyBase.Columns("ZIPCODE")
            Me.columnDESCRIPTION = MyBase.Columns("DESCRIPTION")
            Me.columnSECTION = MyBase.Columns("SECTION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnADDRESSID = New Global.System.Data.DataColumn("ADDRESSID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDRESSID)
            Me.columnSIRSUP = New Global.System.Data.DataColumn("SIRSUP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIRSUP)
            Me.columnSIRUTA = New Global.System.Data.DataColumn("SIRUTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIRUTA)
            Me.columnINTRAVILAN = New Global.System.Data.DataColumn("INTRAVILAN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINTRAVILAN)
            Me.columnDISTRICTTYPE = New Global.System.Data.DataColumn("DISTRICTTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISTRICTTYPE)
            Me.columnDISTRICTNAME = New Global.System.Data.DataColumn("DISTRICTNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISTRICTNAME)
            Me.columnSTREETTYPE = New Global.System.Data.DataColumn("STREETTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREETTYPE)
            Me.columnSTREETNAME = New Global.System.Data.DataColumn("STREETNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREETNAME)
            Me.columnPOSTALNUMBER = New Global.System.Data.DataColumn("POSTALNUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSTALNUMBER)
            Me.columnBLOCK = New Global.System.Data.DataColumn("BLOCK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOCK)
            Me.columnENTRY = New Global.System.Data.DataColumn("ENTRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENTRY)
            Me.columnFLOOR = New Global.System.Data.DataColumn("FLOOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLOOR)
            Me.columnAPNO = New Global.System.Data.DataColumn("APNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPNO)
            Me.columnZIPCODE = New Global.System.Data.DataColumn("ZIPCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZIPCODE)
            Me.columnDESCRIPTION = New Global.System.Data.DataColumn("DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPTION)
            Me.columnSECTION = New Global.System.Data.DataColumn("SECTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECTION)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Address_UQConstraint", New Global.System.Data.DataColumn() {Me.columnADDRESSID}, true))
            Me.columnADDRESSID.AutoIncrement = true
            Me.columnADDRESSID.AutoIncrementSeed = 1
            Me.columnADDRESSID.AllowDBNull = false
            Me.columnADDRESSID.Unique = true
            Me.columnADDRESSID.Caption = "ID-ul unic al adresei"
            Me.columnSIRSUP.Caption = "Siruta superioara reprezentand UAT-ul"
            Me.columnSIRSUP.MaxLength = 50
            Me.columnSIRUTA.Caption = "Siruta reprezentand localitatea"
            Me.columnSIRUTA.MaxLength = 50
            Me.columnINTRAVILAN.Caption = "Valoare booleana Intravilan"
            Me.columnINTRAVILAN.DefaultValue = false
            Me.columnDISTRICTTYPE.Caption = "Tip Subunitate Administrativa (Dictionar)"
            Me.columnDISTRICTTYPE.MaxLength = 50
            Me.columnDISTRICTNAME.Caption = "Denumire Subunitate Administrativa "
            Me.columnDISTRICTNAME.MaxLength = 50
            Me.columnSTREETTYPE.Caption = "Tip Strada (Dictionar)"
            Me.columnSTREETTYPE.MaxLength = 50
            Me.columnSTREETNAME.Caption = "Denumire Strada "
            Me.columnSTREETNAME.MaxLength = 50
            Me.columnPOSTALNUMBER.Caption = "Numar Postal "
            Me.columnPOSTALNUMBER.MaxLength = 50
            Me.columnBLOCK.Caption = "Bloc "
            Me.columnBLOCK.MaxLength = 50
            Me.columnENTRY.Caption = "Scara "
            Me.columnENTRY.MaxLength = 50
            Me.columnFLOOR.Caption = "Etaj "
            Me.columnFLOOR.MaxLength = 50
            Me.columnAPNO.Caption = "Numar apartament "
            Me.columnAPNO.MaxLength = 50
            Me.columnZIPCODE.Caption = "Cod Postal "
            Me.columnZIPCODE.MaxLength = 50
            Me.columnDESCRIPTION.Caption = "Descriere suplimentara "
            Me.columnDESCRIPTION.MaxLength = 4000
            Me.columnSECTION.Caption = "Tronson "
            Me.columnSECTION.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAddressRow() As AddressRow
            Return CType(Me.NewRow,AddressRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AddressRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AddressRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AddressRowChanged(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AddressRowChanging(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AddressRowDeleted(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AddressRowDeleting(Me, New AddressRowChangeEvent(CType(e.Row,AddressRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAddressRow(ByVal row As AddressRow)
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
            attribute2.FixedValue = "AddressDataTable"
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
        
        Private Sub AddressDataTable_ColumnChanging(ByVal sender As Global.System.Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.POSTALNUMBERColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BuildingDataTable
        Inherits Global.System.Data.TypedTableBase(Of BuildingRow)
        
        Private columnBUILDINGID As Global.System.Data.DataColumn
        
        Private columnLANDID As Global.System.Data.DataColumn
        
        Private columnADDRESSID As Global.System.Data.DataColumn
        
        Private columnBUILDNO As Global.System.Data.DataColumn
        
        Private columnMEASUREDAREA As Global.System.Data.DataColumn
        
        Private columnTOTALAREA As Global.System.Data.DataColumn
        
        Private columnBUILDINGDESTINATION As Global.System.Data.DataColumn
        
        Private columnLEVELSNO As Global.System.Data.DataColumn
        
        Private columnIUNO As Global.System.Data.DataColumn
        
        Private columnTAXVALUE As Global.System.Data.DataColumn
        
        Private columnNOTES As Global.System.Data.DataColumn
        
        Private columnISLEGAL As Global.System.Data.DataColumn
        
        Private columnLEGALAREA As Global.System.Data.DataColumn
        
        Private columnE2IDENTIFIER As Global.System.Data.DataColumn
        
        Private columnPAPERCADNO As Global.System.Data.DataColumn
        
        Private columnPAPERLBNO As Global.System.Data.DataColumn
        
        Private columnTOPONO As Global.System.Data.DataColumn
        
        Private columnCADGENNO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Building"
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
        Public ReadOnly Property BUILDINGIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDINGID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LANDIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANDID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ADDRESSIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnADDRESSID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUILDNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MEASUREDAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMEASUREDAREA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALAREA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUILDINGDESTINATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDINGDESTINATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LEVELSNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEVELSNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IUNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIUNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TAXVALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAXVALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISLEGALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISLEGAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LEGALAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGALAREA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property E2IDENTIFIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnE2IDENTIFIER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PAPERCADNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAPERCADNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PAPERLBNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAPERLBNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOPONOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOPONO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CADGENNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCADGENNO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BuildingRow
            Get
                Return CType(Me.Rows(index),BuildingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingRowChanging As BuildingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingRowChanged As BuildingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingRowDeleting As BuildingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BuildingRowDeleted As BuildingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddBuildingRow(ByVal row As BuildingRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
