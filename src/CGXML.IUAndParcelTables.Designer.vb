Option Strict Off
Option Explicit On

Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IUDataTable
        Inherits Global.System.Data.TypedTableBase(Of IURow)
        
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
        Public ReadOnly Property IUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIUID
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
        Public ReadOnly Property IDENTIFIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDENTIFIER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property APNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAPNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ENTRYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENTRY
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
        Public ReadOnly Property LANDINDIVISIONAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANDINDIVISIONAREA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COMMONPARTSAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMONPARTSAREA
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
        Public ReadOnly Property FLOORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFLOOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LANDDIVISIONTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANDDIVISIONTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COMMONPARTSTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMONPARTSTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ROOMNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROOMNO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As IURow
            Get
                Return CType(Me.Rows(index),IURow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IURowChanging As IURowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IURowChanged As IURowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IURowDeleting As IURowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event IURowDeleted As IURowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddIURow(ByVal row As IURow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddIURow( _
                    ByVal parentBuildingRowByFK_Building_IndividualUnit As BuildingRow,  _
                    ByVal IDENTIFIER As Long,  _
                    ByVal SECTION As String,  _
                    ByVal APNO As String,  _
                    ByVal ENTRY As String,  _
                    ByVal MEASUREDAREA As Double,  _
                    ByVal TOTALAREA As Double,  _
                    ByVal LANDINDIVISIONAREA As String,  _
                    ByVal COMMONPARTSAREA As String,  _
                    ByVal NOTES As String,  _
                    ByVal FLOOR As String,  _
                    ByVal LANDDIVISIONTYPE As String,  _
                    ByVal COMMONPARTSTYPE As String,  _
                    ByVal ROOMNO As Short,  _
                    ByVal E2IDENTIFIER As String,  _
                    ByVal PAPERCADNO As String,  _
                    ByVal PAPERLBNO As String,  _
                    ByVal TOPONO As String,  _
                    ByVal CADGENNO As String) As IURow
            Dim rowIURow As IURow = CType(Me.NewRow,IURow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, IDENTIFIER, SECTION, APNO, ENTRY, MEASUREDAREA, TOTALAREA, LANDINDIVISIONAREA, COMMONPARTSAREA, NOTES, FLOOR, LANDDIVISIONTYPE, COMMONPARTSTYPE, ROOMNO, E2IDENTIFIER, PAPERCADNO, PAPERLBNO, TOPONO, CADGENNO}
            If (Not (parentBuildingRowByFK_Building_IndividualUnit) Is Nothing) Then
                columnValuesArray(1) = parentBuildingRowByFK_Building_IndividualUnit(0)
            End If
            rowIURow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIURow)
            Return rowIURow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIUID(ByVal IUID As Integer) As IURow
            Return CType(Me.Rows.Find(New Object() {IUID}),IURow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IUDataTable = CType(MyBase.Clone,IUDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IUDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIUID = MyBase.Columns("IUID")
            Me.columnBUILDINGID = MyBase.Columns("BUILDINGID")
            Me.columnIDENTIFIER = MyBase.Columns("IDENTIFIER")
            Me.columnSECTION = MyBase.Columns("SECTION")
            Me.columnAPNO = MyBase.Columns("APNO")
            Me.columnENTRY = MyBase.Columns("ENTRY")
            Me.columnMEASUREDAREA = MyBase.Columns("MEASUREDAREA")
            Me.columnTOTALAREA = MyBase.Columns("TOTALAREA")
            Me.columnLANDINDIVISIONAREA = MyBase.Columns("LANDINDIVISIONAREA")
            Me.columnCOMMONPARTSAREA = MyBase.Columns("COMMONPARTSAREA")
            Me.columnNOTES = MyBase.Columns("NOTES")
            Me.columnFLOOR = MyBase.Columns("FLOOR")
            Me.columnLANDDIVISIONTYPE = MyBase.Columns("LANDDIVISIONTYPE")
            Me.columnCOMMONPARTSTYPE = MyBase.Columns("COMMONPARTSTYPE")
            Me.columnROOMNO = MyBase.Columns("ROOMNO")
            Me.columnE2IDENTIFIER = MyBase.Columns("E2IDENTIFIER")
            Me.columnPAPERCADNO = MyBase.Columns("PAPERCADNO")
            Me.columnPAPERLBNO = MyBase.Columns("PAPERLBNO")
            Me.columnTOPONO = MyBase.Columns("TOPONO")
            Me.columnCADGENNO = MyBase.Columns("CADGENNO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIUID = New Global.System.Data.DataColumn("IUID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUID)
            Me.columnBUILDINGID = New Global.System.Data.DataColumn("BUILDINGID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUILDINGID)
            Me.columnIDENTIFIER = New Global.System.Data.DataColumn("IDENTIFIER", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDENTIFIER)
            Me.columnSECTION = New Global.System.Data.DataColumn("SECTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECTION)
            Me.columnAPNO = New Global.System.Data.DataColumn("APNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPNO)
            Me.columnENTRY = New Global.System.Data.DataColumn("ENTRY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENTRY)
            Me.columnMEASUREDAREA = New Global.System.Data.DataColumn("MEASUREDAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMEASUREDAREA)
            Me.columnTOTALAREA = New Global.System.Data.DataColumn("TOTALAREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALAREA)
            Me.columnLANDINDIVISIONAREA = New Global.System.Data.DataColumn("LANDINDIVISIONAREA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANDINDIVISIONAREA)
            Me.columnCOMMONPARTSAREA = New Global.System.Data.DataColumn("COMMONPARTSAREA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMONPARTSAREA)
            Me.columnNOTES = New Global.System.Data.DataColumn("NOTES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTES)
            Me.columnFLOOR = New Global.System.Data.DataColumn("FLOOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLOOR)
            Me.columnLANDDIVISIONTYPE = New Global.System.Data.DataColumn("LANDDIVISIONTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANDDIVISIONTYPE)
            Me.columnCOMMONPARTSTYPE = New Global.System.Data.DataColumn("COMMONPARTSTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMONPARTSTYPE)
            Me.columnROOMNO = New Global.System.Data.DataColumn("ROOMNO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROOMNO)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIUID}, true))
            Me.columnIUID.AutoIncrement = true
            Me.columnIUID.AutoIncrementSeed = 1
            Me.columnIUID.AllowDBNull = false
            Me.columnIUID.Unique = true
            Me.columnIUID.Caption = "ID-ul unic al unitatii individuale "
            Me.columnBUILDINGID.Caption = "ID-ul constructiei de care apartine unitatea individuala "
            Me.columnIDENTIFIER.AllowDBNull = false
            Me.columnIDENTIFIER.Caption = "Identificator apartament "
            Me.columnSECTION.Caption = "Tronsonul blocului de care apartine unitatea individuala "
            Me.columnSECTION.MaxLength = 50
            Me.columnAPNO.Caption = "Numar apartament/denumire al unitatii individuale "
            Me.columnAPNO.MaxLength = 50
            Me.columnENTRY.Caption = "Scara blocului "
            Me.columnENTRY.MaxLength = 50
            Me.columnMEASUREDAREA.Caption = "Suprafata masurata "
            Me.columnTOTALAREA.Caption = "Suprafata utila "
            Me.columnLANDINDIVISIONAREA.Caption = "Valoare cota teren indiviza "
            Me.columnCOMMONPARTSAREA.Caption = "Valoare cota parti comune "
            Me.columnNOTES.Caption = "Comentarii/Mentiuni unitate individuala "
            Me.columnNOTES.MaxLength = 2000
            Me.columnFLOOR.Caption = "Etaj "
            Me.columnFLOOR.MaxLength = 50
            Me.columnLANDDIVISIONTYPE.Caption = "Tip cota teren indiviza (Dictionar)"
            Me.columnCOMMONPARTSTYPE.Caption = "Tip cota parti comune (Dictionar)"
            Me.columnROOMNO.Caption = "Numar Camere"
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
        Public Function NewIURow() As IURow
            Return CType(Me.NewRow,IURow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IURow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IURow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IURowChangedEvent) Is Nothing) Then
                RaiseEvent IURowChanged(Me, New IURowChangeEvent(CType(e.Row,IURow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IURowChangingEvent) Is Nothing) Then
                RaiseEvent IURowChanging(Me, New IURowChangeEvent(CType(e.Row,IURow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IURowDeletedEvent) Is Nothing) Then
                RaiseEvent IURowDeleted(Me, New IURowChangeEvent(CType(e.Row,IURow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IURowDeletingEvent) Is Nothing) Then
                RaiseEvent IURowDeleting(Me, New IURowChangeEvent(CType(e.Row,IURow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveIURow(ByVal row As IURow)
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
            attribute2.FixedValue = "IUDataTable"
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
    Partial Public Class ParcelDataTable
        Inherits Global.System.Data.TypedTableBase(Of ParcelRow)
        
        Private columnPARCELID As Global.System.Data.DataColumn
        
        Private columnLANDID As Global.System.Data.DataColumn
        
        Private columnNUMBER As Global.System.Data.DataColumn
        
        Private columnMEASUREDAREA As Global.System.Data.DataColumn
        
        Private columnUSECATEGORY As Global.System.Data.DataColumn
        
        Private columnINTRAVILAN As Global.System.Data.DataColumn
        
        Private columnTAXVALUE As Global.System.Data.DataColumn
        
        Private columnTITLENO As Global.System.Data.DataColumn
        
        Private columnLANDPLOTNO As Global.System.Data.DataColumn
        
        Private columnPARCELNO As Global.System.Data.DataColumn
        
        Private columnNOTES As Global.System.Data.DataColumn
        
        Private columnE2IDENTIFIER As Global.System.Data.DataColumn
        
        Private columnPAPERCADNO As Global.System.Data.DataColumn
        
        Private columnPAPERLBNO As Global.System.Data.DataColumn
        
        Private columnTOPONO As Global.System.Data.DataColumn
        
        Private columnCADGENNO As Global.System.Data.DataColumn
        
    End Class
    
End Class
