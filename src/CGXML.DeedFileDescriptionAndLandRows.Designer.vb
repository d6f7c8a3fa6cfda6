Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DeedRow
        Inherits Global.System.Data.DataRow
        
        Private tableDeed As DeedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FILEID() As Integer
            Get
                Return CType(Me(Me.tableDeed.FILEIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDeed.FILEIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VALUECURRENCY() As String
            Get
                If Me.IsVALUECURRENCYNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDeed.VALUECURRENCYColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDeed.VALUECURRENCYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VALUEAMOUNT() As String
            Get
                If Me.IsVALUEAMOUNTNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableDeed.VALUEAMOUNTColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDeed.VALUEAMOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FileDescriptionRow() As FileDescriptionRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Deed_FileDescription")),FileDescriptionRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Deed_FileDescription"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEEDDATENull() As Boolean
            Return Me.IsNull(Me.tableDeed.DEEDDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEEDDATENull()
            Me(Me.tableDeed.DEEDDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNOTESNull() As Boolean
            Return Me.IsNull(Me.tableDeed.NOTESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNOTESNull()
            Me(Me.tableDeed.NOTESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVALUECURRENCYNull() As Boolean
            Return Me.IsNull(Me.tableDeed.VALUECURRENCYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVALUECURRENCYNull()
            Me(Me.tableDeed.VALUECURRENCYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVALUEAMOUNTNull() As Boolean
            Return Me.IsNull(Me.tableDeed.VALUEAMOUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVALUEAMOUNTNull()
            Me(Me.tableDeed.VALUEAMOUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetRegistrationRows() As RegistrationRow()
            If (Me.Table.ChildRelations("FK_Deed_Registration") Is Nothing) Then
                Return New RegistrationRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Deed_Registration")),RegistrationRow())
            End If
        End Function
    End Class
    
    Public Class FileDescriptionRow
        Inherits Global.System.Data.DataRow
        
        Private tableFileDescription As FileDescriptionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFileDescription = CType(Me.Table,FileDescriptionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FILENAME() As String
            Get
                Return CType(Me(Me.tableFileDescription.FILENAMEColumn),String)
            End Get
            Set
                Me(Me.tableFileDescription.FILENAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EXPORTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFileDescription.EXPORTDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXPORTDATE' in table 'FileDescription' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFileDescription.EXPORTDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FILEVERSION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFileDescription.FILEVERSIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FILEVERSION' in table 'FileDescription' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFileDescription.FILEVERSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPERATIONTYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableFileDescription.OPERATIONTYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPERATIONTYPE' in table 'FileDescription' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFileDescription.OPERATIONTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LICENSEDNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableFileDescription.LICENSEDNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LICENSEDNAME' in table 'FileDescription' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFileDescription.LICENSEDNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LICENSENUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableFileDescription.LICENSENUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LICENSENUMBER' in table 'FileDescription' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFileDescription.LICENSENUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FILEID() As Integer
            Get
                Return CType(Me(Me.tableFileDescription.FILEIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFileDescription.FILEIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEXPORTDATENull() As Boolean
            Return Me.IsNull(Me.tableFileDescription.EXPORTDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEXPORTDATENull()
            Me(Me.tableFileDescription.EXPORTDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFILEVERSIONNull() As Boolean
            Return Me.IsNull(Me.tableFileDescription.FILEVERSIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFILEVERSIONNull()
            Me(Me.tableFileDescription.FILEVERSIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOPERATIONTYPENull() As Boolean
            Return Me.IsNull(Me.tableFileDescription.OPERATIONTYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOPERATIONTYPENull()
            Me(Me.tableFileDescription.OPERATIONTYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLICENSEDNAMENull() As Boolean
            Return Me.IsNull(Me.tableFileDescription.LICENSEDNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLICENSEDNAMENull()
            Me(Me.tableFileDescription.LICENSEDNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLICENSENUMBERNull() As Boolean
            Return Me.IsNull(Me.tableFileDescription.LICENSENUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLICENSENUMBERNull()
            Me(Me.tableFileDescription.LICENSENUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetLandRows() As LandRow()
            If (Me.Table.ChildRelations("FK_FileDescription_Land") Is Nothing) Then
                Return New LandRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_FileDescription_Land")),LandRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetPersonRows() As PersonRow()
            If (Me.Table.ChildRelations("FK_Person_FileDescription") Is Nothing) Then
                Return New PersonRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Person_FileDescription")),PersonRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetDeedRows() As DeedRow()
            If (Me.Table.ChildRelations("FK_Deed_FileDescription") Is Nothing) Then
                Return New DeedRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Deed_FileDescription")),DeedRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetContestedRows() As ContestedRow()
            If (Me.Table.ChildRelations("FileDescription_Contested") Is Nothing) Then
                Return New ContestedRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FileDescription_Contested")),ContestedRow())
            End If
        End Function
    End Class
    
    Partial Public Class LandRow
        Inherits Global.System.Data.DataRow
        
        Private tableLand As LandDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLand = CType(Me.Table,LandDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LANDID() As Integer
            Get
                Return CType(Me(Me.tableLand.LANDIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLand.LANDIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CADSECTOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.CADSECTORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CADSECTOR' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.CADSECTORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ADDRESSID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLand.ADDRESSIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADDRESSID' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.ADDRESSIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MEASUREDAREA() As Double
            Get
                Return CType(Me(Me.tableLand.MEASUREDAREAColumn),Double)
            End Get
            Set
                Me(Me.tableLand.MEASUREDAREAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PARCELLEGALAREA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLand.PARCELLEGALAREAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PARCELLEGALAREA' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.PARCELLEGALAREAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISNEW() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLand.ISNEWColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISNEW' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.ISNEWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FILEID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLand.FILEIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FILEID' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.FILEIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BUILDINGLEGALAREA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLand.BUILDINGLEGALAREAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUILDINGLEGALAREA' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.BUILDINGLEGALAREAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TAXVALUE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLand.TAXVALUEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAXVALUE' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.TAXVALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOTES() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.NOTESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOTES' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.NOTESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ENCLOSED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLand.ENCLOSEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ENCLOSED' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.ENCLOSEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COAREA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLand.COAREAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COAREA' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.COAREAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property E2IDENTIFIER() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.E2IDENTIFIERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E2IDENTIFIER' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.E2IDENTIFIERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAPERCADNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.PAPERCADNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAPERCADNO' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.PAPERCADNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAPERLBNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.PAPERLBNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAPERLBNO' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.PAPERLBNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOPONO() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.TOPONOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOPONO' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.TOPONOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CADGENNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableLand.CADGENNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CADGENNO' in table 'Land' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLand.CADGENNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FileDescriptionRow() As FileDescriptionRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FileDescription_Land")),FileDescriptionRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FileDescription_Land"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AddressRow() As AddressRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Address_Immovable")),AddressRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Address_Immovable"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCADSECTORNull() As Boolean
            Return Me.IsNull(Me.tableLand.CADSECTORColumn)
        End Function
        
    End Class
    
End Class
