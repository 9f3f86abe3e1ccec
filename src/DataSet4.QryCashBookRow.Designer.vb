Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryCashBookRow
        Inherits Global.System.Data.DataRow
        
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
        Public Property [Print]() As String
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
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryCashBook.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdNewNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.UIdNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdNewNull()
            Me(Me.tableQryCashBook.UIdNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameNewNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.UNameNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameNewNull()
            Me(Me.tableQryCashBook.UNameNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.UIdUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdUpdateNull()
            Me(Me.tableQryCashBook.UIdUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.UNameUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameUpdateNull()
            Me(Me.tableQryCashBook.UNameUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdDeleteNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.UIdDeleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdDeleteNull()
            Me(Me.tableQryCashBook.UIdDeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameDeleteNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.UNameDeleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameDeleteNull()
            Me(Me.tableQryCashBook.UNameDeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntryNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.EntryNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntryNoNull()
            Me(Me.tableQryCashBook.EntryNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryCashBook.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAcGroupNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AcGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAcGroupNull()
            Me(Me.tableQryCashBook.AcGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAcNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AcNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAcNoNull()
            Me(Me.tableQryCashBook.AcNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAcNameNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AcNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAcNameNull()
            Me(Me.tableQryCashBook.AcNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableQryCashBook.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableQryCashBook.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.BankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankNull()
            Me(Me.tableQryCashBook.BankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChqNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.ChqNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChqNoNull()
            Me(Me.tableQryCashBook.ChqNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChqDateNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.ChqDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChqDateNull()
            Me(Me.tableQryCashBook.ChqDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankChargesNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.BankChargesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankChargesNull()
            Me(Me.tableQryCashBook.BankChargesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjustBankNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AdjustBankNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjustBankNoNull()
            Me(Me.tableQryCashBook.AdjustBankNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjustInBankNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AdjustInBankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjustInBankNull()
            Me(Me.tableQryCashBook.AdjustInBankColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankGroupNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.BankGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankGroupNull()
            Me(Me.tableQryCashBook.BankGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.DebitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebitNull()
            Me(Me.tableQryCashBook.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.CreditColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditNull()
            Me(Me.tableQryCashBook.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.DiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscNull()
            Me(Me.tableQryCashBook.DiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjustInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.AdjustInvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjustInvNoNull()
            Me(Me.tableQryCashBook.AdjustInvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarks1Null() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.Remarks1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarks1Null()
            Me(Me.tableQryCashBook.Remarks1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarks2Null() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.Remarks2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarks2Null()
            Me(Me.tableQryCashBook.Remarks2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeleteModeNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.DeleteModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeleteModeNull()
            Me(Me.tableQryCashBook.DeleteModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTime1Null() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.DateTime1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTime1Null()
            Me(Me.tableQryCashBook.DateTime1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrDaysNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.CrDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCrDaysNull()
            Me(Me.tableQryCashBook.CrDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrProductNull() As Boolean
            Return Me.IsNull(Me.tableQryCashBook.CrProductColumn)
        End Function
        
    End Class
    
End Class
