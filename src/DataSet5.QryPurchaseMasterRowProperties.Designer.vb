Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCess2Null()
            Me(Me.tableQryPurchaseDetails.Cess2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCess2OnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Cess2OnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCess2OnNull()
            Me(Me.tableQryPurchaseDetails.Cess2OnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCess2ValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Cess2ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCess2ValueNull()
            Me(Me.tableQryPurchaseDetails.Cess2ValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackingNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.PackingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackingNull()
            Me(Me.tableQryPurchaseDetails.PackingColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryPurchaseMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryPurchaseMaster As QryPurchaseMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryPurchaseMaster = CType(Me.Table,QryPurchaseMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DF() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.DFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DF' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.DFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Series() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SeriesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Series' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SeriesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackSlipNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.PackSlipNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackSlipNo' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.PackSlipNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.PurNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurNo' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.PurNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.RDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RDate' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.RDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.InvModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvMode' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.InvModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LrNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.LrNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LrNo' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.LrNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LrDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.LrDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LrDate' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.LrDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transport() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.TransportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transport' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.TransportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cases() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CasesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cases' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CasesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DL() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.DLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DL' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.DLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.TINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIN' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.TINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.A1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.A1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.A2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.A3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.A4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.A5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Items() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.ItemsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Items' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.ItemsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CstOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstOnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CstOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CstAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CstAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SurchargeOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeOnAmt' in table 'QryPurchaseMaster' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SurchargeOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SurchargeAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeAmt' in table 'QryPurchaseMaster' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SurchargeAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.ExiceOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceOnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.ExiceOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.ExiceAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.ExiceAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STaxOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.STaxOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STaxOnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.STaxOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STaxAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.STaxAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STaxAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.STaxAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CustomerDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerDisc' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CustomerDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.DiscOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscOnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.DiscOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.DiscAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.DiscAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SplDiscOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscOnAmt' in table 'QryPurchaseMaster' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SplDiscOnAmtColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
