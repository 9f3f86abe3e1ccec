Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeMarkNull()
            Me(Me.tableQrySalesDetails.SizeMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetRateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesDetails.NetRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetRateNull()
            Me(Me.tableQrySalesDetails.NetRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesDetails.NetAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetAmountNull()
            Me(Me.tableQrySalesDetails.NetAmountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQrySalesMaster As QrySalesMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQrySalesMaster = CType(Me.Table,QrySalesMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Series() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.SeriesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Series' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.SeriesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackSlipNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.PackSlipNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackSlipNo' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.PackSlipNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InvNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo2' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InvNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.InvModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvMode' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.InvModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PermitNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesMaster.PermitNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PermitNo' in table 'QrySalesMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesMaster.PermitNoColumn) = value
            End Set
        End Property
        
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
        
    End Class
    
End Class
