Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.StateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateCode' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.StateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SchemeAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SchemeAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQrySalesMaster.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeriesNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SeriesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeriesNull()
            Me(Me.tableQrySalesMaster.SeriesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackSlipNoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PackSlipNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackSlipNoNull()
            Me(Me.tableQrySalesMaster.PackSlipNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQrySalesMaster.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNo2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvNo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNo2Null()
            Me(Me.tableQrySalesMaster.InvNo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQrySalesMaster.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDueDateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DueDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDueDateNull()
            Me(Me.tableQrySalesMaster.DueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvModeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvModeNull()
            Me(Me.tableQrySalesMaster.InvModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPermitNoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PermitNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPermitNoNull()
            Me(Me.tableQrySalesMaster.PermitNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLrNoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLrNoNull()
            Me(Me.tableQrySalesMaster.LrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLrDateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LrDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLrDateNull()
            Me(Me.tableQrySalesMaster.LrDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransportNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransportNull()
            Me(Me.tableQrySalesMaster.TransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCasesNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CasesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCasesNull()
            Me(Me.tableQrySalesMaster.CasesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStationNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.StationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStationNull()
            Me(Me.tableQrySalesMaster.StationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesManNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SalesManColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesManNull()
            Me(Me.tableQrySalesMaster.SalesManColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.A1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA1Null()
            Me(Me.tableQrySalesMaster.A1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.A2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA2Null()
            Me(Me.tableQrySalesMaster.A2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.A3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA3Null()
            Me(Me.tableQrySalesMaster.A3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.A4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA4Null()
            Me(Me.tableQrySalesMaster.A4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.A5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA5Null()
            Me(Me.tableQrySalesMaster.A5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNoNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AccountNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNoNull()
            Me(Me.tableQrySalesMaster.AccountNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNameNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AccountNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNameNull()
            Me(Me.tableQrySalesMaster.AccountNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableQrySalesMaster.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCityNull()
            Me(Me.tableQrySalesMaster.CityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDLNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDLNull()
            Me(Me.tableQrySalesMaster.DLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTINNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTINNull()
            Me(Me.tableQrySalesMaster.TINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemsNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ItemsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemsNull()
            Me(Me.tableQrySalesMaster.ItemsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarksNull()
            Me(Me.tableQrySalesMaster.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableQrySalesMaster.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CstOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstOnAmtNull()
            Me(Me.tableQrySalesMaster.CstOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CstAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstAmtNull()
            Me(Me.tableQrySalesMaster.CstAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SurchargeOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeOnAmtNull()
            Me(Me.tableQrySalesMaster.SurchargeOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SurchargeAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeAmtNull()
            Me(Me.tableQrySalesMaster.SurchargeAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ExiceOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceOnAmtNull()
            Me(Me.tableQrySalesMaster.ExiceOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ExiceAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceAmtNull()
            Me(Me.tableQrySalesMaster.ExiceAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmtNull()
            Me(Me.tableQrySalesMaster.VatOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmtNull()
            Me(Me.tableQrySalesMaster.VatAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerDiscNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CustomerDiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerDiscNull()
            Me(Me.tableQrySalesMaster.CustomerDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DiscOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscOnAmtNull()
            Me(Me.tableQrySalesMaster.DiscOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DiscAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscAmtNull()
            Me(Me.tableQrySalesMaster.DiscAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SplDiscOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscOnAmtNull()
            Me(Me.tableQrySalesMaster.SplDiscOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SplDiscAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscAmtNull()
            Me(Me.tableQrySalesMaster.SplDiscAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLessAnyNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LessAnyColumn)
        End Function
        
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
        
    End Class
    
End Class
