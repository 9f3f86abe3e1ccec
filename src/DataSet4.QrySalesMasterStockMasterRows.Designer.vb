Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLessAnyNull()
            Me(Me.tableQrySalesMaster.LessAnyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLessAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LessAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLessAmtNull()
            Me(Me.tableQrySalesMaster.LessAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddAnyNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AddAnyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddAnyNull()
            Me(Me.tableQrySalesMaster.AddAnyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AddAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddAmtNull()
            Me(Me.tableQrySalesMaster.AddAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoundOffNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.RoundOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoundOffNull()
            Me(Me.tableQrySalesMaster.RoundOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProfitAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ProfitAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProfitAmountNull()
            Me(Me.tableQrySalesMaster.ProfitAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayableAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PayableAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayableAmountNull()
            Me(Me.tableQrySalesMaster.PayableAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInWordsNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InWordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInWordsNull()
            Me(Me.tableQrySalesMaster.InWordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableQrySalesMaster.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrBalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CurrBalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrBalNull()
            Me(Me.tableQrySalesMaster.CurrBalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVATDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VATDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVATDescriptionNull()
            Me(Me.tableQrySalesMaster.VATDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt1Null()
            Me(Me.tableQrySalesMaster.VatOnAmt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt1Null()
            Me(Me.tableQrySalesMaster.VatAmt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt2Null()
            Me(Me.tableQrySalesMaster.VatOnAmt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt2Null()
            Me(Me.tableQrySalesMaster.VatAmt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt3Null()
            Me(Me.tableQrySalesMaster.VatOnAmt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt3Null()
            Me(Me.tableQrySalesMaster.VatAmt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt4Null()
            Me(Me.tableQrySalesMaster.VatOnAmt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt4Null()
            Me(Me.tableQrySalesMaster.VatAmt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt5Null()
            Me(Me.tableQrySalesMaster.VatOnAmt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt5Null()
            Me(Me.tableQrySalesMaster.VatAmt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CessOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessOnAmtNull()
            Me(Me.tableQrySalesMaster.CessOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CessAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessAmtNull()
            Me(Me.tableQrySalesMaster.CessAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvCategoryNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvCategoryNull()
            Me(Me.tableQrySalesMaster.InvCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvTypeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvTypeColumn)
        End Function
        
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
        
    End Class
    
End Class
