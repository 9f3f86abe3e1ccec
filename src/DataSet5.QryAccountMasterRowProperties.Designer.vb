Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class QryAccountMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Groupp() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.GrouppColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groupp' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.GrouppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillingOn() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.BillingOnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillingOn' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.BillingOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Station() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.StationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Station' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.StationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesMan() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.SalesManColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesMan' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.SalesManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditAllow() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CreditAllowColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditAllow' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CreditAllowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.GSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTIN' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.GSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DlNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.DlNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DlNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.DlNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TinNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.TinNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TinNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.TinNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cst() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CstColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cst' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CashDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashDisc' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CashDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CreditDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditDisc' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CreditDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.Address1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address1' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.Address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.Address2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address2' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.Address2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Distric() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.DistricColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Distric' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.DistricColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.StateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateCode' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.StateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pincode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.PincodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pincode' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.PincodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefrenceBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.RefrenceByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefrenceBy' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.RefrenceByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property History() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.HistoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'History' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.HistoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.ContactNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactNo1' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.ContactNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.ContactNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactNo2' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.ContactNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactNo3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.ContactNo3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactNo3' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.ContactNo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FaxNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.FaxNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FaxNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.FaxNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditLimit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CreditLimitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditLimit' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CreditLimitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CreditDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditDays' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CreditDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LockingDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.LockingDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LockingDays' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.LockingDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillsForLocking() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.BillsForLockingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillsForLocking' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.BillsForLockingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bank() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.BankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bank' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.BankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transport() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.TransportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VehicleNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.VehicleNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VehicleNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.VehicleNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.ContactNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.ContactNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OpeningDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.OpeningDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpeningDate' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.OpeningDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.DeleteModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteMode' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.DeleteModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.DateTime1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime1' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.DateTime1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AreaSl() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.AreaSlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AreaSl' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.AreaSlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Marzine() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.MarzineColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Marzine' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.MarzineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastRate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.LastRateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastRate' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.LastRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ODr() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.ODrColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ODr' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.ODrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OCr() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.OCrColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OCr' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.OCrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CDR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CDRColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CDR' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CDRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CCR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CCRColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCR' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dues() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.DuesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dues' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.DuesColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
