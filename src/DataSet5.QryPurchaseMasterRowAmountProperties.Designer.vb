Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SplDiscAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SplDiscAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LessAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.LessAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LessAny' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.LessAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LessAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.LessAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LessAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.LessAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddAny() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.AddAnyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddAny' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.AddAnyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.AddAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.AddAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoundOff() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.RoundOffColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RoundOff' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.RoundOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayableAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.PayableAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayableAmount' in table 'QryPurchaseMaster' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.PayableAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InWords() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.InWordsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InWords' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.InWordsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatOnAmt1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatOnAmt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatAmt1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatAmt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatOnAmt2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatOnAmt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatAmt2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatAmt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatOnAmt3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatOnAmt3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatAmt3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatAmt3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatOnAmt4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatOnAmt4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatAmt4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatAmt4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOnAmt5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatOnAmt5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOnAmt5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatOnAmt5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatAmt5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatAmt5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatAmt5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.PrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.PrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.VatDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatDescription' in table 'QryPurchaseMaster' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.VatDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvCategory() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.InvCategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvCategory' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.InvCategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr1062() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.Expr1062Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1062' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.Expr1062Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.InvStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvStatus' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.InvStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DealerType() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.DealerTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DealerType' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.DealerTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.StateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateCode' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.StateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.StateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CessOnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CessOnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CessOnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CessOnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CessAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CessAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CessAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CessAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SchemeAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SchemeAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2OnAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.Cess2OnAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2OnAmt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.Cess2OnAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2Amt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.Cess2AmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2Amt' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.Cess2AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCB() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.TotalCBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCB' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.TotalCBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalQty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.TotalQtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalQty' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.TotalQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GST1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GST1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GST2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GST2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GST3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GST3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GST4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GST4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GST5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GST5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST6() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GST6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST6' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GST6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGST1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGST1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGST1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGST1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGST2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGST2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGST2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGST2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGST3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGST3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGST3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGST3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGST4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGST4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGST4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGST4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
