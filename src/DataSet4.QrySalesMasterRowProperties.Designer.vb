Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LrNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.LrNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LrNo' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.LrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LrDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.LrDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LrDate' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.LrDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transport() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.TransportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cases() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CasesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cases' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CasesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Station() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.StationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Station' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.StationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesMan() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SalesManColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesMan' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SalesManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.A1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.A1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.A2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.A3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A3' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.A4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.A5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DL() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.DLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DL' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.DLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.TINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIN' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.TINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Items() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.ItemsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Items' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.ItemsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CstOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CstOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CstAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CstAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SurchargeOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SurchargeOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SurchargeAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SurchargeAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.ExiceOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.ExiceOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.ExiceAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.ExiceAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.VatAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.VatAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.CustomerDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerDisc' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.CustomerDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.DiscOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.DiscOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.DiscAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.DiscAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SplDiscOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscOnAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SplDiscOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SplDiscAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscAmt' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SplDiscAmtColumn) = value
            End Set
        End Property
        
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
        
    End Class
    
End Class
