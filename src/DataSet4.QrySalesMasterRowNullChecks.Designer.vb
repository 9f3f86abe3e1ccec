Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatAmt1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt1' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatAmt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatOnAmt2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt2' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatOnAmt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatAmt2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt2' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatAmt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatOnAmt3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt3' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatOnAmt3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatAmt3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt3' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatAmt3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatOnAmt4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt4' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatOnAmt4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatAmt4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt4' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatAmt4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatOnAmt5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt5' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatOnAmt5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatAmt5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt5' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatAmt5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CessOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CessOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CessOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CessOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CessAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CessAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CessAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CessAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvCategory() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InvCategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvCategory' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InvCategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvType() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InvTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvType' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InvTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InvStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvStatus' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InvStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DealerType() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.DealerTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DealerType' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.DealerTypeColumn) = value
            End Set
        End Property
        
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
        
    End Class
    
End Class
