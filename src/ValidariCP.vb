Option Strict Off
Option Explicit On

''' <summary>
''' The validation rules that frmSalvare reads from Data\ValidariCP.xml: Validari holds each rule's
''' code, message, suggestion and kind (TipValidare True reports a warning), ValidariFluxuri lists
''' the rules each flow runs, and DiferenteSuprafete the area tolerances in percent.
''' </summary>
Partial Public Class ValidariCP
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Created once in the constructor and handed out by the read-only Validari property, so every
    ''' caller works on the same table instance that sits in Tables.
    ''' </summary>
    Private tableValidari As ValidariDataTable

    Private tableValidariFluxuri As ValidariFluxuriDataTable

    Private tableDiferenteSuprafete As DiferenteSuprafeteDataTable

    ''' <summary>
    ''' Each table is created and added to Tables here. XML read into the set fills tables by name,
    ''' so the names given in the table constructors must match the element names in the file.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' DataSetName becomes the root element name when the set is written as XML.
        Me.DataSetName = "ValidariCP"
        Me.tableValidari = New ValidariDataTable
        MyBase.Tables.Add(Me.tableValidari)
        Me.tableValidariFluxuri = New ValidariFluxuriDataTable
        MyBase.Tables.Add(Me.tableValidariFluxuri)
        Me.tableDiferenteSuprafete = New DiferenteSuprafeteDataTable
        MyBase.Tables.Add(Me.tableDiferenteSuprafete)
    End Sub

    Public ReadOnly Property Validari() As ValidariDataTable
        Get
            Return Me.tableValidari
        End Get
    End Property

    Public ReadOnly Property ValidariFluxuri() As ValidariFluxuriDataTable
        Get
            Return Me.tableValidariFluxuri
        End Get
    End Property

    Public ReadOnly Property DiferenteSuprafete() As DiferenteSuprafeteDataTable
        Get
            Return Me.tableDiferenteSuprafete
        End Get
    End Property

    ''' <summary>
    ''' Validari and ValidariFluxuri are plain DataTables whose rows are untyped DataRow, so fields
    ''' are read by column name, as in row("Mesaj").
    ''' </summary>
    Public Class ValidariDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Validari")
            Me.Columns.Add("IdValidare", GetType(Integer))
            Me.Columns.Add("CodValidare", GetType(String))
            ' A TipValidare value read from the file is converted to Boolean because of this
            ' column type.
            Me.Columns.Add("TipValidare", GetType(Boolean))
            Me.Columns.Add("Mesaj", GetType(String))
            Me.Columns.Add("Sugestie", GetType(String))
        End Sub
    End Class

    Public Class ValidariFluxuriDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("ValidariFluxuri")
            ' Each row pairs one flow code with one rule id. A flow that runs several rules has
            ' several rows, and one rule may appear under several flows. No relation or key is
            ' declared, so the link to Validari rests only on matching IdValidare values.
            Me.Columns.Add("CodFlux", GetType(String))
            Me.Columns.Add("IdValidare", GetType(Integer))
        End Sub
    End Class

    Public Class DiferenteSuprafeteDataTable
        Inherits Global.System.Data.TypedTableBase(Of DiferenteSuprafeteRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "DiferenteSuprafete"
            Me.Columns.Add("DiferentaMinima", GetType(Double))
            Me.Columns.Add("DiferentaMaxima", GetType(Double))
        End Sub

        ''' <summary>
        ''' An index past the last row throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As DiferenteSuprafeteRow
            Get
                Return CType(Me.Rows(index), DiferenteSuprafeteRow)
            End Get
        End Property

        ''' <summary>
        ''' NewRowFromBuilder and GetRowType make new and loaded rows DiferenteSuprafeteRow
        ''' instances, which the CType in Item relies on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DiferenteSuprafeteRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DiferenteSuprafeteRow)
        End Function
    End Class

    Public Class DiferenteSuprafeteRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Converting DBNull to Double throws, so a row with no DiferentaMinima value cannot be
        ''' read through this property.
        ''' </summary>
        Public ReadOnly Property DiferentaMinima() As Double
            Get
                Return CType(Me("DiferentaMinima"), Double)
            End Get
        End Property

        ''' <summary>
        ''' Nothing here checks that the minimum does not exceed the maximum.
        ''' </summary>
        Public ReadOnly Property DiferentaMaxima() As Double
            Get
                Return CType(Me("DiferentaMaxima"), Double)
            End Get
        End Property
    End Class
End Class
