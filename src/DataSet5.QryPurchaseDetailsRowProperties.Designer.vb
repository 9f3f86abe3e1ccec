Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryPurchaseDetails = CType(Me.Table,QryPurchaseDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.PurNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurNo' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.PurNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.ProductNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductName' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.ProductNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.BatchNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.BatchNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.BatchNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.BatchNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.ExpColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.ExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mrp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.MrpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mrp' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.MrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Free() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.FreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Free' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.FreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.PlusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plus' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.PlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Size1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Size1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Size2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Size2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CBPack() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CBPackColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBPack' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CBPackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CB() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CB' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rpl() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.RplColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rpl' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.RplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bonus1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Bonus1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bonus1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Bonus1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bonus2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Bonus2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bonus2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Bonus2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeDisc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SchemeDiscColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeDisc' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SchemeDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Godown() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.GodownColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Godown' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.GodownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cst() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CstColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cst' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CstOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CstOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr1027() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Expr1027Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1027' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Expr1027Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surcharge() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SurchargeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Surcharge' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SurchargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SurchargeOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SurchargeOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr1030() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Expr1030Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1030' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Expr1030Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.ExiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exice' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.ExiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.ExiceOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.ExiceOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr1033() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Expr1033Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1033' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Expr1033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.STaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STax' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.STaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STaxOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.STaxOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STaxOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.STaxOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STaxValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.STaxValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STaxValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.STaxValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vat() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vat' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.DiscValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.DiscValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SplDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDisc' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SplDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SplDiscOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SplDiscOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SplDiscValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SplDiscValueColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
