Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LessAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.LessAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LessAny' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.LessAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LessAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.LessAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LessAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.LessAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.AddAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddAny' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.AddAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.AddAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.AddAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoundOff() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.RoundOffColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RoundOff' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.RoundOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProfitAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.ProfitAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProfitAmount' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.ProfitAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayableAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.PayableAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayableAmount' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.PayableAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InWords() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InWordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InWords' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InWordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrBal() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CurrBalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrBal' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CurrBalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VATDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VATDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VATDescription' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VATDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatOnAmt1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt1' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatOnAmt1Column) = value
            End Set
        End Property
        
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
        
    End Class
    
End Class
