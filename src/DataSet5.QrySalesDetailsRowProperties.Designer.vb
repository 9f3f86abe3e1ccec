Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CBPack() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CBPackColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBPack' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CBPackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CB() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CB' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Highlight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.HighlightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Highlight' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.HighlightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rpl() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.RplColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rpl' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.RplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bonus1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Bonus1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bonus1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Bonus1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bonus2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Bonus2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bonus2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Bonus2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SchemeDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeDisc' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SchemeDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Godown() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.GodownColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Godown' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.GodownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cst() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CstColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cst' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surcharge() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SurchargeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Surcharge' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SurchargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ExiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exice' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ExiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SplDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDisc' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SplDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchToPrint() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.BatchToPrintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchToPrint' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.BatchToPrintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.VatMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatMark' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.VatMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.PackMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackMark' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.PackMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.BatchMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchMark' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.BatchMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemePlus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SchemePlusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemePlus' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SchemePlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.DiscMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscMark' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.DiscMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SizeMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SizeMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SizeMark' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SizeMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.NetRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetRate' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.NetRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.NetAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetAmount' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.NetAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HSNCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.HSNCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HSNCode' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.HSNCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commodity() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CommodityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Commodity' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CommodityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CessColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CessOnValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CessOnValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CessOnValue' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CessOnValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CstValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstValue' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CstValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SurchargeValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeValue' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SurchargeValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ExiceValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceValue' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ExiceValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SchemeValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeValue' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SchemeValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Packing() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.PackingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.PackingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Cess2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Cess2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2On() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Cess2OnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2On' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Cess2OnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2Value() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Cess2ValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2Value' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Cess2ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.V1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.V1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.V2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.V2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.V3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V3' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.V3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.V4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V4' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.V4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.V5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V5' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.V5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
