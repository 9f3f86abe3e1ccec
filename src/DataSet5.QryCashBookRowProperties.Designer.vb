Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryAccountMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC2Null()
            Me(Me.tableQryAccountMaster.C2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC3Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC3Null()
            Me(Me.tableQryAccountMaster.C3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC4Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC4Null()
            Me(Me.tableQryAccountMaster.C4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC5Null()
            Me(Me.tableQryAccountMaster.C5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBillingTypeNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.BillingTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBillingTypeNull()
            Me(Me.tableQryAccountMaster.BillingTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDuesAdjustNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DuesAdjustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDuesAdjustNull()
            Me(Me.tableQryAccountMaster.DuesAdjustColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryCashBookRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryCashBook As QryCashBookDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryCashBook = CType(Me.Table,QryCashBookDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.UIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdNew' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.UIdNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.UNameNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameNew' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.UNameNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.UIdUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdUpdate' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.UIdUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.UNameUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameUpdate' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.UNameUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.UIdDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdDelete' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.UIdDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.UNameDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameDelete' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.UNameDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntryNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.EntryNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntryNo' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.EntryNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.GSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTIN' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.GSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.StateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateCode' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.StateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AcGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AcGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcGroup' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AcGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AcNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AcNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcNo' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AcNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AcName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AcNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcName' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AcNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mode' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bank() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.BankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bank' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.BankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChqNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.ChqNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChqNo' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.ChqNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChqDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.ChqDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChqDate' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.ChqDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankCharges() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.BankChargesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankCharges' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.BankChargesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustBankNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AdjustBankNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustBankNo' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AdjustBankNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustInBank() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AdjustInBankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustInBank' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AdjustInBankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.BankGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankGroup' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.BankGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DebitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.CreditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disc' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustInvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.AdjustInvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustInvNo' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.AdjustInvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.Remarks1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks1' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.Remarks1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.Remarks2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks2' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.Remarks2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DeleteModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteMode' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DeleteModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DateTime1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime1' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DateTime1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CrDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.CrDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CrDays' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.CrDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CrProduct() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.CrProductColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CrProduct' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.CrProductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DrDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DrDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrDays' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DrDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DrProduct() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DrProductColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrProduct' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DrProductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Print() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.PrintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Print' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.PrintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SMS() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.SMSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMS' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.SMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChequeReturn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.ChequeReturnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChequeReturn' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.ChequeReturnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DealerType() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.DealerTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DealerType' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.DealerTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryCashBook.GSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCashBook.GSTColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
