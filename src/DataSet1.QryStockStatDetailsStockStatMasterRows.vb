' Typed wrappers over ADO.NET DataRow give named, typed access to the columns of three query
' tables: part of the order-master row with its V4 and V5 null helpers, the stock-statement detail
' row and the stock-statement master row. Each row class reaches its columns through a field that
' holds its typed owning table, and the detail and master constructors fill that field by casting
' the row's Table. Property getters cast the stored object to the column's CLR type. When a cell
' holds DBNull, that cast raises InvalidCastException, which the getter rethrows as a
' StrongTypingException, so callers test the matching IsXNull function before reading a column
' that may be empty. SetXNull methods clear a cell by writing DBNull, and all reads and writes go
' through the ordinary DataRow indexer.
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryOrderMasterRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Clears the V4 cell by storing DBNull through the row indexer. The change goes through
        ''' normal DataRow editing: an Unchanged row becomes Modified, column-change events fire,
        ''' and a later IsNull check on V4Column returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV4Null()
            Me(Me.tableQryOrderMaster.V4Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether the V5 cell holds DBNull. Test this before reading V5 as a String,
        ''' because casting DBNull to String fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV5Null() As Boolean
            Return Me.IsNull(Me.tableQryOrderMaster.V5Column)
        End Function
        
        ''' <summary>
        ''' Counterpart of IsV5Null: after this call IsV5Null returns True until a non-null value is
        ''' assigned to V5Column again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV5Null()
            Me(Me.tableQryOrderMaster.V5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryStockStatDetailsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owning table, captured once in the constructor. Every property and null helper in
        ''' this class takes its DataColumn object from this field (FirmIdColumn, SlColumn and so
        ''' on) instead of looking columns up by name at each access.
        ''' </summary>
        Private tableQryStockStatDetails As QryStockStatDetailsDataTable
        
        ''' <summary>
        ''' Friend constructor: rows are created by the DataTable, which supplies the DataRowBuilder
        ''' when it makes a new row or loads data. Code outside the assembly therefore gets
        ''' instances through the table, not with New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' This cast ties the row to a QryStockStatDetailsDataTable. If the builder belonged to
            ' a table of another type, CType would throw InvalidCastException here and no row
            ' would be created.
            Me.tableQryStockStatDetails = CType(Me.Table,QryStockStatDetailsDataTable)
        End Sub
        
        ''' <summary>
        ''' FirmId as String. Reading a DBNull cell falls into the catch below and surfaces as a
        ''' StrongTypingException that names both column and table. Writing stores the string
        ''' through the indexer, where DataRow applies the column's type and constraints.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The InvalidCastException is passed as InnerException, so the underlying cast
                    ' failure stays available next to the DBNull message.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.FirmIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvNo read as String. QryStockStatMasterRow has an InvNo property too, but each class
        ''' reads its own table's InvNoColumn, and nothing in this class links a detail row to a
        ''' master row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.InvNoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sl is typed Integer, so the getter's CType converts the boxed cell value. A DBNull cell
        ''' throws StrongTypingException instead of returning 0, so use IsSlNull to tell an empty
        ''' cell from a stored 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.SlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sl' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Integer is boxed and stored. This setter has no way to write DBNull;
                ' clearing Sl goes through SetSlNull.
                Me(Me.tableQryStockStatDetails.SlColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ProductId as String, with the same DBNull rule. Its value is held apart from
        ''' ProductName, so changing one leaves the other as it was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.ProductIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductId' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.ProductIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ProductName as String. A getter that throws StrongTypingException here means the cell is
        ''' DBNull; check IsProductNameNull first where the name may be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.ProductNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductName' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.ProductNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Rate as Decimal. Amount is also Decimal while Qty is a String, and nothing in this row
        ''' derives Amount from Rate and Qty: each of the three cells is stored and read on its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.RateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Qty is exposed as String, not as a number. A stored "12" comes back as the text "12", so
        ''' a caller that sums or compares quantities has to convert them first, or the results
        ''' follow text rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.QtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Amount as Decimal. DBNull raises StrongTypingException rather than yielding 0D, so an
        ''' empty Amount and a zero Amount stay distinguishable through IsAmountNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.AmountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' C1 through C5 share one pattern. Each reads and writes its own String column under the
        ''' same DBNull-to-StrongTypingException rule, and each has its own IsCnNull and SetCnNull
        ''' pair further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.C1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' C2 maps to a separate DataColumn from C1, so assigning or clearing one of them never
        ''' touches the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.C4Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' C5 is the last of the String C columns and follows the same rules as C1 to C4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatDetails.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'QryStockStatDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatDetails.C5Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checks the current value through DataRow.IsNull with the cached column object. On a
        ''' Deleted row there is no current version, so this call raises an exception instead of
        ''' returning a result.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.FirmIdColumn)
        End Function
        
        ''' <summary>
        ''' Writes Convert.DBNull, the same object as DBNull.Value. Afterwards IsFirmIdNull returns
        ''' True and the FirmId getter throws until a string is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryStockStatDetails.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks only for DBNull: an InvNo holding an empty string counts as a value here, so this
        ''' returns False for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQryStockStatDetails.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Integer getter. Writing "If Not row.IsSlNull() Then n = row.Sl" avoids the
        ''' StrongTypingException, because DBNull has no Integer form.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.SlColumn)
        End Function
        
        ''' <summary>
        ''' The only way here to empty Sl, since the Sl setter takes an Integer and stores even 0 as
        ''' a real value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlNull()
            Me(Me.tableQryStockStatDetails.SlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.ProductIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductIdNull()
            Me(Me.tableQryStockStatDetails.ProductIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNameNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.ProductNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNameNull()
            Me(Me.tableQryStockStatDetails.ProductNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when Rate holds DBNull. A Rate of 0D is a stored value and gives False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.RateColumn)
        End Function
        
        ''' <summary>
        ''' Clears Rate. The other Decimal column, Amount, is not affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateNull()
            Me(Me.tableQryStockStatDetails.RateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True only for DBNull. An empty string stored in Qty is a value, so for it this returns
        ''' False and the Qty getter returns "".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableQryStockStatDetails.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Distinguishes an Amount never set, or cleared, from an Amount of 0D. The getter alone
        ''' cannot, because it throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableQryStockStatDetails.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The C1 to C5 helper pairs mirror their properties one to one, each tied to its own
        ''' column object from tableQryStockStatDetails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.C1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1Null()
            Me(Me.tableQryStockStatDetails.C1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC2Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.C2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC2Null()
            Me(Me.tableQryStockStatDetails.C2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC3Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.C3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC3Null()
            Me(Me.tableQryStockStatDetails.C3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC4Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.C4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC4Null()
            Me(Me.tableQryStockStatDetails.C4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatDetails.C5Column)
        End Function
        
        ''' <summary>
        ''' Clears C5 only. The detail row's other columns and any related master row keep their
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC5Null()
            Me(Me.tableQryStockStatDetails.C5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryStockStatMasterRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Same construction path as the detail row, but this cast binds to
        ''' QryStockStatMasterDataTable and fills tableQryStockStatMaster, which every accessor
        ''' below reads its column objects from.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryStockStatMaster = CType(Me.Table,QryStockStatMasterDataTable)
        End Sub
        
        ''' <summary>
        ''' FirmId on the master row is a separate column from the detail row's FirmId. This class
        ''' does nothing to keep the two equal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.FirmIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UserIdNew as String, under the usual DBNull rule. Test IsUserIdNewNull before reading it
        ''' on rows where it may be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.UserIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserIdNew' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.UserIdNewColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UserNameNew is stored apart from UserIdNew, so setting one leaves the other unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserNameNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.UserNameNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserNameNew' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.UserNameNewColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' BankName as String. A DBNull cell raises StrongTypingException naming 'BankName' and
        ''' 'QryStockStatMaster'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.BankNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankName' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.BankNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' BankAcNo is typed String, so any leading zeros or separators in the stored text come
        ''' back exactly as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankAcNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.BankAcNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAcNo' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.BankAcNoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Months is stored and returned as text. Nothing here parses it into a number or a date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Months() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.MonthsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Months' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.MonthsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvNo on the master row is read from this table's InvNoColumn. Matching it against
        ''' detail rows' InvNo is left to calling code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.InvNoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dated is typed Date, a value type with no empty state of its own. An empty cell is
        ''' therefore reported by IsDatedNull, and reading it throws StrongTypingException rather
        ''' than returning Date's default value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.DatedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Total as Decimal. Nothing in this class sums detail Amount values into Total, so the
        ''' stored figure is whatever was last assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.TotalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Items is a String column. No count or list is computed from detail rows here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Items() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.ItemsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Items' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.ItemsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' InWords is plain text stored beside Total. No conversion between Total and InWords
        ''' happens in this class, so updating one leaves the other as it was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InWords() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.InWordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InWords' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.InWordsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Remarks as String. Free text of any length the column accepts is stored through the
        ''' indexer unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.RemarksColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' V1 to V5 are String columns with the same get and set rules. The order-master row above
        ''' has its own V4 and V5 helpers, which act on QryOrderMaster columns, not on these.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.V1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V1' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.V1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.V2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V2' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.V2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.V3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V3' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.V3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.V4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V4' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.V4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockStatMaster.V5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V5' in table 'QryStockStatMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockStatMaster.V5Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reports DBNull in this table's FirmId column. It is independent of the detail row's
        ''' IsFirmIdNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.FirmIdColumn)
        End Function
        
        ''' <summary>
        ''' Clears FirmId on the master row by writing DBNull through the indexer, which marks an
        ''' Unchanged row as Modified.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryStockStatMaster.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIdNewNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.UserIdNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIdNewNull()
            Me(Me.tableQryStockStatMaster.UserIdNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNewNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.UserNameNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNewNull()
            Me(Me.tableQryStockStatMaster.UserNameNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.BankNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankNameNull()
            Me(Me.tableQryStockStatMaster.BankNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankAcNoNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.BankAcNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankAcNoNull()
            Me(Me.tableQryStockStatMaster.BankAcNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks only for DBNull: an empty Months string still counts as a value here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMonthsNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.MonthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMonthsNull()
            Me(Me.tableQryStockStatMaster.MonthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQryStockStatMaster.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Use before reading Dated. A row loaded with no date returns True here, and skipping the
        ''' check turns a read of Dated into a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.DatedColumn)
        End Function
        
        ''' <summary>
        ''' The only way in this class to empty Dated, since the Date setter always stores some date
        ''' value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryStockStatMaster.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Separates an empty Total from a stored 0D, which the Decimal getter cannot express
        ''' because it throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.TotalColumn)
        End Function
        
    End Class
    
End Class
