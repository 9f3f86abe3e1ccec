Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvTypeNull()
            Me(Me.tableQrySalesMaster.InvTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvStatusNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvStatusNull()
            Me(Me.tableQrySalesMaster.InvStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDealerTypeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DealerTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDealerTypeNull()
            Me(Me.tableQrySalesMaster.DealerTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.StateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateNull()
            Me(Me.tableQrySalesMaster.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateCodeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.StateCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateCodeNull()
            Me(Me.tableQrySalesMaster.StateCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemeAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SchemeAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemeAmtNull()
            Me(Me.tableQrySalesMaster.SchemeAmtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryStockMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryStockMaster As QryStockMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryStockMaster = CType(Me.Table,QryStockMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.UserIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserIdNew' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.UserIdNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIdUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.UserIdUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserIdUpdate' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.UserIdUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DetailsFrom() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.DetailsFromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DetailsFrom' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.DetailsFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.PurNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurNo' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.PurNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sl() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sl' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.BatchIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchId' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.BatchIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.MColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'M' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.MColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.ProductIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductId' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.ProductIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.ProductNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductName' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.ProductNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.BatchNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo1' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.BatchNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.BatchNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo2' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.BatchNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.ExpColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.ExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OpeningQty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.OpeningQtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpeningQty' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.OpeningQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MRP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.MRPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MRP' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.MRPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SRateA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SRateAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRateA' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SRateAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SRateB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SRateBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRateB' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SRateBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SRateC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SRateCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRateC' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SRateCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.PurchaseRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseRate' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.PurchaseRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Marzine() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.MarzineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Marzine' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.MarzineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Scheme1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.Scheme1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scheme1' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.Scheme1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Scheme2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.Scheme2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scheme2' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.Scheme2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesDisc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SalesDiscColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesDisc' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SalesDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesScheme1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SalesScheme1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesScheme1' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SalesScheme1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesScheme2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SalesScheme2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesScheme2' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SalesScheme2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cst() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.CstColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cst' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.CstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surcharge() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.SurchargeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Surcharge' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.SurchargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.ExiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exice' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.ExiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.NetRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetRate' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.NetRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Godown() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.GodownColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Godown' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.GodownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchInInv() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.BatchInInvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchInInv' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.BatchInInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OpeningDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.OpeningDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpeningDate' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.OpeningDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FullSale() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.FullSaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FullSale' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.FullSaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FullSale2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.FullSale2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FullSale2' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.FullSale2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.DiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disc' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.DiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CQty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.CQtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CQty' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.CQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CVAlue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.CVAlueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CVAlue' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.CVAlueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.DeleteModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteMode' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.DeleteModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.DateTime1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime1' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.DateTime1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.C1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
