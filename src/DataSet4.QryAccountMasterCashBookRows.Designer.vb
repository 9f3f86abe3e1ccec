Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet

    Partial Public Class QryAccountMasterRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNameToPrintNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.NameToPrintColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNameToPrintNull()
            Me(Me.tableQryAccountMaster.NameToPrintColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProprietorNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.ProprietorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProprietorNull()
            Me(Me.tableQryAccountMaster.ProprietorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartnerNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.PartnerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartnerNull()
            Me(Me.tableQryAccountMaster.PartnerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsGrouppNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.GrouppColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetGrouppNull()
            Me(Me.tableQryAccountMaster.GrouppColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.StatusColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStatusNull()
            Me(Me.tableQryAccountMaster.StatusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBillingOnNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.BillingOnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBillingOnNull()
            Me(Me.tableQryAccountMaster.BillingOnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStationNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.StationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStationNull()
            Me(Me.tableQryAccountMaster.StationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSalesManNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.SalesManColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSalesManNull()
            Me(Me.tableQryAccountMaster.SalesManColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCreditAllowNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CreditAllowColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCreditAllowNull()
            Me(Me.tableQryAccountMaster.CreditAllowColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsGSTINNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.GSTINColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetGSTINNull()
            Me(Me.tableQryAccountMaster.GSTINColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDlNoNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DlNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDlNoNull()
            Me(Me.tableQryAccountMaster.DlNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTinNoNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.TinNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTinNoNull()
            Me(Me.tableQryAccountMaster.TinNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCstNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CstColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCstNull()
            Me(Me.tableQryAccountMaster.CstColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCashDiscNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CashDiscColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCashDiscNull()
            Me(Me.tableQryAccountMaster.CashDiscColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCreditDiscNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CreditDiscColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCreditDiscNull()
            Me(Me.tableQryAccountMaster.CreditDiscColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.Address1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAddress1Null()
            Me(Me.tableQryAccountMaster.Address1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.Address2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAddress2Null()
            Me(Me.tableQryAccountMaster.Address2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CityColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCityNull()
            Me(Me.tableQryAccountMaster.CityColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDistricNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DistricColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDistricNull()
            Me(Me.tableQryAccountMaster.DistricColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.StateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStateNull()
            Me(Me.tableQryAccountMaster.StateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStateCodeNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.StateCodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStateCodeNull()
            Me(Me.tableQryAccountMaster.StateCodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPincodeNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.PincodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPincodeNull()
            Me(Me.tableQryAccountMaster.PincodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRefrenceByNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.RefrenceByColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRefrenceByNull()
            Me(Me.tableQryAccountMaster.RefrenceByColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsHistoryNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.HistoryColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetHistoryNull()
            Me(Me.tableQryAccountMaster.HistoryColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContactNo1Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.ContactNo1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContactNo1Null()
            Me(Me.tableQryAccountMaster.ContactNo1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContactNo2Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.ContactNo2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContactNo2Null()
            Me(Me.tableQryAccountMaster.ContactNo2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContactNo3Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.ContactNo3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContactNo3Null()
            Me(Me.tableQryAccountMaster.ContactNo3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFaxNoNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.FaxNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFaxNoNull()
            Me(Me.tableQryAccountMaster.FaxNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.EmailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEmailNull()
            Me(Me.tableQryAccountMaster.EmailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCreditLimitNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CreditLimitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCreditLimitNull()
            Me(Me.tableQryAccountMaster.CreditLimitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCreditDaysNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CreditDaysColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCreditDaysNull()
            Me(Me.tableQryAccountMaster.CreditDaysColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLockingDaysNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.LockingDaysColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLockingDaysNull()
            Me(Me.tableQryAccountMaster.LockingDaysColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBillsForLockingNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.BillsForLockingColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBillsForLockingNull()
            Me(Me.tableQryAccountMaster.BillsForLockingColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBankNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.BankColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBankNull()
            Me(Me.tableQryAccountMaster.BankColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTransportNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.TransportColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTransportNull()
            Me(Me.tableQryAccountMaster.TransportColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVehicleNoNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.VehicleNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVehicleNoNull()
            Me(Me.tableQryAccountMaster.VehicleNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsContactNoNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.ContactNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetContactNoNull()
            Me(Me.tableQryAccountMaster.ContactNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOpeningDateNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.OpeningDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOpeningDateNull()
            Me(Me.tableQryAccountMaster.OpeningDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDeleteModeNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DeleteModeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDeleteModeNull()
            Me(Me.tableQryAccountMaster.DeleteModeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDateTime1Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DateTime1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDateTime1Null()
            Me(Me.tableQryAccountMaster.DateTime1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAreaSlNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.AreaSlColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAreaSlNull()
            Me(Me.tableQryAccountMaster.AreaSlColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMarzineNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.MarzineColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMarzineNull()
            Me(Me.tableQryAccountMaster.MarzineColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLastRateNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.LastRateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLastRateNull()
            Me(Me.tableQryAccountMaster.LastRateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsODrNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.ODrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetODrNull()
            Me(Me.tableQryAccountMaster.ODrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOCrNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.OCrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOCrNull()
            Me(Me.tableQryAccountMaster.OCrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCDRNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CDRColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCDRNull()
            Me(Me.tableQryAccountMaster.CDRColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCCRNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.CCRColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCCRNull()
            Me(Me.tableQryAccountMaster.CCRColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDuesNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DuesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDuesNull()
            Me(Me.tableQryAccountMaster.DuesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsC1Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetC1Null()
            Me(Me.tableQryAccountMaster.C1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsC2Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetC2Null()
            Me(Me.tableQryAccountMaster.C2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsC3Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetC3Null()
            Me(Me.tableQryAccountMaster.C3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsC4Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C4Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetC4Null()
            Me(Me.tableQryAccountMaster.C4Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.C5Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetC5Null()
            Me(Me.tableQryAccountMaster.C5Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBillingTypeNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.BillingTypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBillingTypeNull()
            Me(Me.tableQryAccountMaster.BillingTypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDuesAdjustNull() As Boolean
            Return Me.IsNull(Me.tableQryAccountMaster.DuesAdjustColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDuesAdjustNull()
            Me(Me.tableQryAccountMaster.DuesAdjustColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class QryCashBookRow
        Inherits Global.System.Data.DataRow

        Private tableQryCashBook As QryCashBookDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryCashBook = CType(Me.Table, QryCashBookDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FirmId() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.FirmIdColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.FirmIdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UIdNew() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.UIdNewColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdNew' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.UIdNewColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UNameNew() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.UNameNewColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameNew' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.UNameNewColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UIdUpdate() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.UIdUpdateColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdUpdate' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.UIdUpdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UNameUpdate() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.UNameUpdateColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameUpdate' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.UNameUpdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UIdDelete() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.UIdDeleteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdDelete' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.UIdDeleteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UNameDelete() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.UNameDeleteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameDelete' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.UNameDeleteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EntryNo() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.EntryNoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntryNo' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.EntryNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Dated() As Date
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.DatedColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableQryCashBook.DatedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AcGroup() As String
            Get
                Try
                    Return CType(Me(Me.tableQryCashBook.AcGroupColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcGroup' in table 'QryCashBook' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableQryCashBook.AcGroupColumn) = value
            End Set
        End Property

    End Class

End Class
