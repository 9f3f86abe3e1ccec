Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryStockMasterRow
        Inherits Global.System.Data.DataRow
        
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
        Public Property NetRate2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.NetRate2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetRate2' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.NetRate2Column) = value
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryStockMaster.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIdNewNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.UserIdNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIdNewNull()
            Me(Me.tableQryStockMaster.UserIdNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIdUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.UserIdUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIdUpdateNull()
            Me(Me.tableQryStockMaster.UserIdUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDetailsFromNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.DetailsFromColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDetailsFromNull()
            Me(Me.tableQryStockMaster.DetailsFromColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurNoNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.PurNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurNoNull()
            Me(Me.tableQryStockMaster.PurNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.SlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlNull()
            Me(Me.tableQryStockMaster.SlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.BatchIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchIdNull()
            Me(Me.tableQryStockMaster.BatchIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.MColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMNull()
            Me(Me.tableQryStockMaster.MColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.CompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNull()
            Me(Me.tableQryStockMaster.CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductIdNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.ProductIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductIdNull()
            Me(Me.tableQryStockMaster.ProductIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNameNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.ProductNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNameNull()
            Me(Me.tableQryStockMaster.ProductNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchNo1Null() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.BatchNo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNo1Null()
            Me(Me.tableQryStockMaster.BatchNo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchNo2Null() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.BatchNo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNo2Null()
            Me(Me.tableQryStockMaster.BatchNo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.ExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpNull()
            Me(Me.tableQryStockMaster.ExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOpeningQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.OpeningQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOpeningQtyNull()
            Me(Me.tableQryStockMaster.OpeningQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOpeningValueNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.OpeningValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOpeningValueNull()
            Me(Me.tableQryStockMaster.OpeningValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMRPNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.MRPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMRPNull()
            Me(Me.tableQryStockMaster.MRPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSRateANull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.SRateAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSRateANull()
            Me(Me.tableQryStockMaster.SRateAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSRateBNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.SRateBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSRateBNull()
            Me(Me.tableQryStockMaster.SRateBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSRateCNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.SRateCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSRateCNull()
            Me(Me.tableQryStockMaster.SRateCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseRateNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.PurchaseRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseRateNull()
            Me(Me.tableQryStockMaster.PurchaseRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMarzineNull() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.MarzineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMarzineNull()
            Me(Me.tableQryStockMaster.MarzineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheme1Null() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.Scheme1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheme1Null()
            Me(Me.tableQryStockMaster.Scheme1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheme2Null() As Boolean
            Return Me.IsNull(Me.tableQryStockMaster.Scheme2Column)
        End Function
        
    End Class
    
End Class
