' Defines a DataSet whose nested typed tables hold point rows and registration rows, each column
' reachable through a cached DataColumn field and a typed accessor. Points tables are built in
' three ways. A new table gets its columns from InitClass inside BeginInit/EndInit. A clone, or a
' table rebuilt from serialization, binds its fields to the columns it already has through
' InitVars. Row changes and deletions pass through the OnRow* overrides, which re-raise them as
' typed events. GetTypedTableSchema gives XML serialization a wrapper schema and adds the dataset
' schema to the caller's set, skipping it when an identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PointsDataTable
        Inherits Global.System.Data.TypedTableBase(Of PointsRow)
        
        ''' <summary>
        ''' Cached references to this table's columns, so the typed accessors and row code avoid
        ''' name lookups; InitClass sets them when it creates the columns, and InitVars sets them
        ''' again by name when the columns already exist.
        ''' </summary>
        Private columnPOINTID As Global.System.Data.DataColumn
        
        Private columnIMMOVABLEID As Global.System.Data.DataColumn
        
        Private columnBUILDINGID As Global.System.Data.DataColumn
        
        Private columnNO As Global.System.Data.DataColumn
        
        Private columnX As Global.System.Data.DataColumn
        
        Private columnY As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The base constructor runs first, then the name is set before any column exists, so
            ' the table is identified as "Points" from the start.
            MyBase.New
            Me.TableName = "Points"
            ' BeginInit and EndInit wrap InitClass so the columns, the primary-key constraint and
            ' the column settings are all in place before initialization completes.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copies table-level settings from another table without creating any columns; the
            ' columns come from elsewhere and must be bound through InitVars.
            MyBase.New
            Me.TableName = table.TableName
            ' Each setting is copied only when the source table overrides its DataSet's value, so
            ' settings equal to the dataset default stay inherited; table.DataSet is dereferenced,
            ' so the source must belong to a DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString text, so two culture objects with the
            ' same name count as equal and are not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, with no comparison to the
            ' dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base serialization constructor restores the columns and rows from info, so only
            ' InitVars is needed to bind the fields; calling InitClass here would try to add
            ' columns that already exist.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POINTIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOINTID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IMMOVABLEIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMMOVABLEID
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
        Public ReadOnly Property NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows still marked Deleted until changes are accepted, so it
                ' can differ from the number of visible rows.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PointsRow
            Get
                ' Casts the base row to PointsRow, which holds because NewRowFromBuilder creates
                ' every row of this table; an index outside 0 to Count-1 throws from the Rows
                ' collection.
                Return CType(Me.Rows(index),PointsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events are raised only by the OnRow* overrides below, and only when at least
        ''' one handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PointsRowChanging As PointsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PointsRowChanged As PointsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PointsRowDeleting As PointsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PointsRowDeleted As PointsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddPointsRow(ByVal row As PointsRow)
            ' Rows.Add checks the row against the table's constraints, so a row whose POINTID is
            ' already present throws instead of being added.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddPointsRow(ByVal parentLandRowByFK_Immovable_Points As LandRow, ByVal parentBuildingRowByFK_Building_Points As BuildingRow, ByVal NO As String, ByVal X As Double, ByVal Y As Double) As PointsRow
            ' Builds the row from an item array whose positions follow the column order set in
            ' InitClass: 0 POINTID, 1 IMMOVABLEID, 2 BUILDINGID, 3 NO, 4 X, 5 Y.
            Dim rowPointsRow As PointsRow = CType(Me.NewRow,PointsRow)
            ' POINTID is left as Nothing so the auto-increment counter supplies it; with no parent
            ' rows, IMMOVABLEID and BUILDINGID also stay Nothing and end up null.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, NO, X, Y}
            If (Not (parentLandRowByFK_Immovable_Points) Is Nothing) Then
                ' The foreign key value is the parent row's first column; for example,
                ' AddPointsRow(landRow whose first column is 7, Nothing, "12", 1.5, 2.5) on an
                ' empty table gives POINTID 1, IMMOVABLEID 7, BUILDINGID null, NO "12", X 1.5 and
                ' Y 2.5.
                columnValuesArray(1) = parentLandRowByFK_Immovable_Points(0)
            End If
            If (Not (parentBuildingRowByFK_Building_Points) Is Nothing) Then
                columnValuesArray(2) = parentBuildingRowByFK_Building_Points(0)
            End If
            ' Setting ItemArray before Rows.Add means constraints and the Changed events see the
            ' complete row in one step.
            rowPointsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPointsRow)
            Return rowPointsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPOINTID(ByVal POINTID As Integer) As PointsRow
            ' Rows.Find searches the primary key, which is POINTID because Constraint1 is created
            ' as the primary key; it returns Nothing when no row has that id.
            Return CType(Me.Rows.Find(New Object() {POINTID}),PointsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema without rows into an instance from CreateInstance,
            ' and InitVars then rebinds the typed fields, by name, to the columns the clone
            ' actually holds.
            Dim cln As PointsDataTable = CType(MyBase.Clone,PointsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class makes Clone and other base copies produce a
            ' PointsDataTable, so the cast in Clone succeeds.
            Return New PointsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Looks each column up by name; a name that is absent leaves its field as Nothing, and
            ' the matching accessor then returns Nothing.
            Me.columnPOINTID = MyBase.Columns("POINTID")
            Me.columnIMMOVABLEID = MyBase.Columns("IMMOVABLEID")
            Me.columnBUILDINGID = MyBase.Columns("BUILDINGID")
            Me.columnNO = MyBase.Columns("NO")
            Me.columnX = MyBase.Columns("X")
            Me.columnY = MyBase.Columns("Y")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The order in which columns are added fixes their ItemArray positions, which
            ' AddPointsRow depends on, so reordering these lines changes which value lands in
            ' which column.
            Me.columnPOINTID = New Global.System.Data.DataColumn("POINTID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOINTID)
            Me.columnIMMOVABLEID = New Global.System.Data.DataColumn("IMMOVABLEID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMMOVABLEID)
            Me.columnBUILDINGID = New Global.System.Data.DataColumn("BUILDINGID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUILDINGID)
            Me.columnNO = New Global.System.Data.DataColumn("NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNO)
            Me.columnX = New Global.System.Data.DataColumn("X", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX)
            Me.columnY = New Global.System.Data.DataColumn("Y", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY)
            ' Because the unique constraint is flagged as the primary key, it also sets the
            ' table's PrimaryKey to POINTID, which FindByPOINTID relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPOINTID}, true))
            ' With seed 1 and the default step of 1, new rows on an empty table receive POINTID 1,
            ' 2, 3 and so on.
            Me.columnPOINTID.AutoIncrement = true
            Me.columnPOINTID.AutoIncrementSeed = 1
            ' POINTID may never be null, and the unique constraint rejects duplicates.
            Me.columnPOINTID.AllowDBNull = false
            Me.columnPOINTID.Unique = true
            ' Captions are display text only; lookups, keys and serialization use the column
            ' names.
            Me.columnPOINTID.Caption = "ID-ul unic al punctului "
            Me.columnIMMOVABLEID.Caption = "ID-ul terenului de care apartine punctul "
            Me.columnBUILDINGID.Caption = "ID-ul constructiei de care apartine punctul "
            Me.columnNO.Caption = "Numar punct "
            ' A NO string longer than 50 characters is rejected when it is assigned to a row.
            Me.columnNO.MaxLength = 50
            Me.columnX.Caption = "Coordonata X a punctului "
            Me.columnY.Caption = "Coordonata Y a punctului "
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewPointsRow() As PointsRow
            ' NewRow returns a detached row that already carries default values and the next
            ' auto-increment id; it joins the table only after AddPointsRow(row).
            Return CType(Me.NewRow,PointsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row the base creates passes through here, which is why the PointsRow casts
            ' elsewhere in this class hold.
            Return New PointsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table the concrete row type it uses when it needs typed row arrays.
            Return GetType(PointsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first; the field check skips building the typed event
            ' arguments when nothing listens to PointsRowChanged.
            MyBase.OnRowChanged(e)
            If (Not (Me.PointsRowChangedEvent) Is Nothing) Then
                RaiseEvent PointsRowChanged(Me, New PointsRowChangeEvent(CType(e.Row,PointsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before a change is committed; the typed event carries the same row and action
            ' as the base event.
            MyBase.OnRowChanging(e)
            If (Not (Me.PointsRowChangingEvent) Is Nothing) Then
                RaiseEvent PointsRowChanging(Me, New PointsRowChangeEvent(CType(e.Row,PointsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires after a row has been deleted; the row passed on is the deleted PointsRow, and
            ' its current values can no longer be read.
            MyBase.OnRowDeleted(e)
            If (Not (Me.PointsRowDeletedEvent) Is Nothing) Then
                RaiseEvent PointsRowDeleted(Me, New PointsRowChangeEvent(CType(e.Row,PointsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before deletion while the row's values are still readable, so handlers can
            ' inspect the row here rather than in PointsRowDeleted.
            MyBase.OnRowDeleting(e)
            If (Not (Me.PointsRowDeletingEvent) Is Nothing) Then
                RaiseEvent PointsRowDeleting(Me, New PointsRowChangeEvent(CType(e.Row,PointsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovePointsRow(ByVal row As PointsRow)
            ' Rows.Remove takes the row out of the collection entirely, unlike marking it Deleted,
            ' so no deletion is left to send to a data source afterwards.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the schema type that XML serialization uses for this table: a sequence of any
            ' elements from the XML Schema namespace, zero to unbounded, followed by at least one
            ' element from the diffgram namespace, both validated laxly.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway CGXML instance, used only to read the dataset namespace and its
            ' serializable schema.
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
            ' The two fixed attributes record the dataset namespace and the table type name, so a
            ' reader can identify which typed table the XML belongs to.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PointsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added only once: when the set already holds schemas for the
            ' same target namespace, each one is compared byte by byte with a fresh serialization
            ' of dsSchema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' dsSchema is written once into s1 and reused for every candidate comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write means it holds only the current
                        ' candidate's bytes.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different length can never match, so the byte loop runs only
                        ' when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances while bytes agree; the loop stops early at the first
                            ' difference, or stops with s1 fully read when every byte matched.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means an identical schema is already in the
                            ' set, so the type is returned without adding a duplicate; for
                            ' example, two 3-byte streams that agree leave Position at 3, equal to
                            ' Length.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams whether the method returns from inside
                    ' the loop, finishes the loop or throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is new or no byte-identical schema was found, so the
            ' dataset schema is added before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RegistrationDataTable
        Inherits Global.System.Data.TypedTableBase(Of RegistrationRow)
        
        ''' <summary>
        ''' Same construction pattern as the points table: the name is set first, then the columns
        ''' are set up between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Registration"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings that differ from the source's DataSet, plus Prefix and
        ''' MinimumCapacity unconditionally; no columns are created, and the source must belong to a
        ''' DataSet.
        ''' </summary>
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
            ' The base constructor restores the columns and rows from the serialized data, and
            ' InitVars then binds the typed fields to them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column accessor returns its cached DataColumn reference with no lookup, so it
        ''' reflects whichever column the field was last bound to.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REGISTRATIONIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREGISTRATIONID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REGISTRATIONTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREGISTRATIONTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RIGHTTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHTTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RIGHTCOMMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHTCOMMENT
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
        Public ReadOnly Property DEEDIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEEDID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QUOTATYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQUOTATYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INITIALQUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINITIALQUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ACTUALQUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACTUALQUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VALUECURRENCYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUECURRENCY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VALUEAMOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUEAMOUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LBPARTNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLBPARTNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property APPNOColumn() As Global.System.Data.DataColumn
            Get
                ' The last accessor follows the same rule: it returns the cached field, which
                ' stays Nothing if no column was bound to it.
                Return Me.columnAPPNO
            End Get
        End Property
        
    End Class
    
End Class
