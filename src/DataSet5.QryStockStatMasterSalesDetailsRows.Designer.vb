Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryStockStatMasterRow
        Inherits Global.System.Data.DataRow
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.FirmIdColumn)
        End Function
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryStockStatMaster.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableQryStockStatMaster.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemsNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.ItemsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemsNull()
            Me(Me.tableQryStockStatMaster.ItemsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInWordsNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.InWordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInWordsNull()
            Me(Me.tableQryStockStatMaster.InWordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarksNull()
            Me(Me.tableQryStockStatMaster.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV1Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.V1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV1Null()
            Me(Me.tableQryStockStatMaster.V1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV2Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.V2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV2Null()
            Me(Me.tableQryStockStatMaster.V2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV3Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.V3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV3Null()
            Me(Me.tableQryStockStatMaster.V3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV4Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.V4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV4Null()
            Me(Me.tableQryStockStatMaster.V4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV5Null() As Boolean
            Return Me.IsNull(Me.tableQryStockStatMaster.V5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV5Null()
            Me(Me.tableQryStockStatMaster.V5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QrySalesDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableQrySalesDetails As QrySalesDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQrySalesDetails = CType(Me.Table,QrySalesDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sl' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Groupp() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.GrouppColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groupp' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.GrouppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Composition() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CompositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Composition' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CompositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Station() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.StationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Station' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.StationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesMan() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SalesManColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesMan' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SalesManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ProductNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductName' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ProductNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.BatchNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.BatchNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.BatchNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.BatchNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ExpColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mrp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.MrpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mrp' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.MrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Free() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.FreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Free' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.FreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.PlusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plus' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.PlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Size1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Size1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Size2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Size2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RackNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.RackNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RackNo' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.RackNoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
