Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryCompanyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFEmailIdNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FEmailIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFEmailIdNull()
            Me(Me.tableQryCompany.FEmailIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAEmailNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.CAEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAEmailNull()
            Me(Me.tableQryCompany.CAEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFWebsiteNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FWebsiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFWebsiteNull()
            Me(Me.tableQryCompany.FWebsiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFNatureNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FNatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFNatureNull()
            Me(Me.tableQryCompany.FNatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFStatusNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFStatusNull()
            Me(Me.tableQryCompany.FStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYear1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FYear1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYear1Null()
            Me(Me.tableQryCompany.FYear1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYear2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FYear2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYear2Null()
            Me(Me.tableQryCompany.FYear2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogo1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Logo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogo1Null()
            Me(Me.tableQryCompany.Logo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignature1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Signature1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignature1Null()
            Me(Me.tableQryCompany.Signature1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignature2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Signature2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignature2Null()
            Me(Me.tableQryCompany.Signature2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackground1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Background1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackground1Null()
            Me(Me.tableQryCompany.Background1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH1Null()
            Me(Me.tableQryCompany.FH1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH2Null()
            Me(Me.tableQryCompany.FH2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH3Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH3Null()
            Me(Me.tableQryCompany.FH3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH4Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH4Null()
            Me(Me.tableQryCompany.FH4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH5Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH5Null()
            Me(Me.tableQryCompany.FH5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF1Null()
            Me(Me.tableQryCompany.FF1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF2Null()
            Me(Me.tableQryCompany.FF2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF3Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF3Null()
            Me(Me.tableQryCompany.FF3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF4Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF4Null()
            Me(Me.tableQryCompany.FF4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF5Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF5Null()
            Me(Me.tableQryCompany.FF5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.RNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRNoNull()
            Me(Me.tableQryCompany.RNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFNLNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FNLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFNLNull()
            Me(Me.tableQryCompany.FNLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFCLNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FCLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFCLNull()
            Me(Me.tableQryCompany.FCLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.PrintNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintNoNull()
            Me(Me.tableQryCompany.PrintNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryLaborRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryLabor As QryLaborDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryLabor = CType(Me.Table,QryLaborDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Groupp() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.GrouppColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groupp' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.GrouppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contractor() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.ContractorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contractor' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.ContractorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BagSize() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.BagSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BagSize' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.BagSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoofBag() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.NoofBagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoofBag' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.NoofBagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.WeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TruckNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.TruckNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TruckNo' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.TruckNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLabor.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'QryLabor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLabor.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryLabor.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableQryLabor.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrouppNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.GrouppColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrouppNull()
            Me(Me.tableQryLabor.GrouppColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableQryLabor.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryLabor.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNoNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.AccountNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNoNull()
            Me(Me.tableQryLabor.AccountNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContractorNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.ContractorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContractorNull()
            Me(Me.tableQryLabor.ContractorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBagSizeNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.BagSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBagSizeNull()
            Me(Me.tableQryLabor.BagSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoofBagNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.NoofBagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoofBagNull()
            Me(Me.tableQryLabor.NoofBagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.WeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeightNull()
            Me(Me.tableQryLabor.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.RateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateNull()
            Me(Me.tableQryLabor.RateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableQryLabor.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.TruckNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTruckNoNull()
            Me(Me.tableQryLabor.TruckNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tableQryLabor.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarksNull()
            Me(Me.tableQryLabor.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryLetterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryLetter As QryLetterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryLetter = CType(Me.Table,QryLetterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdNew' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UIdNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UNameNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameNew' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UNameNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UIdUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdUpdate' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UIdUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UNameUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameUpdate' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UNameUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UIdDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdDelete' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UIdDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UNameDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameDelete' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UNameDeleteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
