Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotal2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal2Null()
            Me(Me.tableQrySalesMaster.GSTTotal2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotal3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal3Null()
            Me(Me.tableQrySalesMaster.GSTTotal3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotal4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal4Null()
            Me(Me.tableQrySalesMaster.GSTTotal4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotal5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal5Null()
            Me(Me.tableQrySalesMaster.GSTTotal5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal6Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotal6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal6Null()
            Me(Me.tableQrySalesMaster.GSTTotal6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotalNull()
            Me(Me.tableQrySalesMaster.GSTTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBranchNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.BranchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBranchNull()
            Me(Me.tableQrySalesMaster.BranchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTCSNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TCSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTCSNull()
            Me(Me.tableQrySalesMaster.TCSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRSANull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.RSAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRSANull()
            Me(Me.tableQrySalesMaster.RSAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegistrationNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.RegistrationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegistrationNull()
            Me(Me.tableQrySalesMaster.RegistrationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLoyaltiNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LoyaltiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLoyaltiNull()
            Me(Me.tableQrySalesMaster.LoyaltiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExchangeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ExchangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExchangeNull()
            Me(Me.tableQrySalesMaster.ExchangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShieldNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ShieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShieldNull()
            Me(Me.tableQrySalesMaster.ShieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaflonNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TaflonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaflonNull()
            Me(Me.tableQrySalesMaster.TaflonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemodlingNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.RemodlingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemodlingNull()
            Me(Me.tableQrySalesMaster.RemodlingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaidAccessoriesNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PaidAccessoriesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaidAccessoriesNull()
            Me(Me.tableQrySalesMaster.PaidAccessoriesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreeAccessoriesNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.FreeAccessoriesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreeAccessoriesNull()
            Me(Me.tableQrySalesMaster.FreeAccessoriesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDONoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DONoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDONoNull()
            Me(Me.tableQrySalesMaster.DONoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDODateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DODateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDODateNull()
            Me(Me.tableQrySalesMaster.DODateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReceivedOnNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ReceivedOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReceivedOnNull()
            Me(Me.tableQrySalesMaster.ReceivedOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoofDaysNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.NoofDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoofDaysNull()
            Me(Me.tableQrySalesMaster.NoofDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOStatusNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DOStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOStatusNull()
            Me(Me.tableQrySalesMaster.DOStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHypothecationNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.HypothecationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHypothecationNull()
            Me(Me.tableQrySalesMaster.HypothecationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFinanceAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.FinanceAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFinanceAmountNull()
            Me(Me.tableQrySalesMaster.FinanceAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DOAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOAmountNull()
            Me(Me.tableQrySalesMaster.DOAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOPercentageNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DOPercentageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOPercentageNull()
            Me(Me.tableQrySalesMaster.DOPercentageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOCommissionNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DOCommissionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOCommissionNull()
            Me(Me.tableQrySalesMaster.DOCommissionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOPayoutNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DOPayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOPayoutNull()
            Me(Me.tableQrySalesMaster.DOPayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPolicyNoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PolicyNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPolicyNoNull()
            Me(Me.tableQrySalesMaster.PolicyNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPolicyDateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PolicyDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPolicyDateNull()
            Me(Me.tableQrySalesMaster.PolicyDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValidOnNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ValidOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValidOnNull()
            Me(Me.tableQrySalesMaster.ValidOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InsuranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceNull()
            Me(Me.tableQrySalesMaster.InsuranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPremiumNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PremiumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPremiumNull()
            Me(Me.tableQrySalesMaster.PremiumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsODNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetODNull()
            Me(Me.tableQrySalesMaster.ODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceCommissionNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InsuranceCommissionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceCommissionNull()
            Me(Me.tableQrySalesMaster.InsuranceCommissionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV1Null()
            Me(Me.tableQrySalesMaster.V1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV2Null()
            Me(Me.tableQrySalesMaster.V2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV3Null()
            Me(Me.tableQrySalesMaster.V3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV4Null()
            Me(Me.tableQrySalesMaster.V4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV5Null()
            Me(Me.tableQrySalesMaster.V5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV6Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV6Null()
            Me(Me.tableQrySalesMaster.V6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV7Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV7Null()
            Me(Me.tableQrySalesMaster.V7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV8Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV8Null()
            Me(Me.tableQrySalesMaster.V8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV9Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV9Null()
            Me(Me.tableQrySalesMaster.V9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV10Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.V10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV10Null()
            Me(Me.tableQrySalesMaster.V10Column) = Global.System.Convert.DBNull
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
        Public Property OpeningValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryStockMaster.OpeningValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpeningValue' in table 'QryStockMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryStockMaster.OpeningValueColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
