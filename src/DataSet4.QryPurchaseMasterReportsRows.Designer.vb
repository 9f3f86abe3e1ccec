Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscAmtNull()
            Me(Me.tableQryPurchaseMaster.DiscAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.SplDiscOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscOnAmtNull()
            Me(Me.tableQryPurchaseMaster.SplDiscOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.SplDiscAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscAmtNull()
            Me(Me.tableQryPurchaseMaster.SplDiscAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLessAnyNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.LessAnyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLessAnyNull()
            Me(Me.tableQryPurchaseMaster.LessAnyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLessAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.LessAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLessAmtNull()
            Me(Me.tableQryPurchaseMaster.LessAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddAnyNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.AddAnyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddAnyNull()
            Me(Me.tableQryPurchaseMaster.AddAnyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.AddAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddAmtNull()
            Me(Me.tableQryPurchaseMaster.AddAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoundOffNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.RoundOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoundOffNull()
            Me(Me.tableQryPurchaseMaster.RoundOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayableAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.PayableAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayableAmountNull()
            Me(Me.tableQryPurchaseMaster.PayableAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInWordsNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.InWordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInWordsNull()
            Me(Me.tableQryPurchaseMaster.InWordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatOnAmt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt1Null()
            Me(Me.tableQryPurchaseMaster.VatOnAmt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatAmt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt1Null()
            Me(Me.tableQryPurchaseMaster.VatAmt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatOnAmt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt2Null()
            Me(Me.tableQryPurchaseMaster.VatOnAmt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatAmt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt2Null()
            Me(Me.tableQryPurchaseMaster.VatAmt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatOnAmt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt3Null()
            Me(Me.tableQryPurchaseMaster.VatOnAmt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatAmt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt3Null()
            Me(Me.tableQryPurchaseMaster.VatAmt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatOnAmt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt4Null()
            Me(Me.tableQryPurchaseMaster.VatOnAmt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatAmt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt4Null()
            Me(Me.tableQryPurchaseMaster.VatAmt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatOnAmt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt5Null()
            Me(Me.tableQryPurchaseMaster.VatOnAmt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatAmt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt5Null()
            Me(Me.tableQryPurchaseMaster.VatAmt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefixNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.PrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefixNull()
            Me(Me.tableQryPurchaseMaster.PrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.VatDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatDescriptionNull()
            Me(Me.tableQryPurchaseMaster.VatDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvCategoryNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.InvCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvCategoryNull()
            Me(Me.tableQryPurchaseMaster.InvCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpr1062Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.Expr1062Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpr1062Null()
            Me(Me.tableQryPurchaseMaster.Expr1062Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvStatusNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.InvStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvStatusNull()
            Me(Me.tableQryPurchaseMaster.InvStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDealerTypeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.DealerTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDealerTypeNull()
            Me(Me.tableQryPurchaseMaster.DealerTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateCodeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.StateCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateCodeNull()
            Me(Me.tableQryPurchaseMaster.StateCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.StateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateNull()
            Me(Me.tableQryPurchaseMaster.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.CessOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessOnAmtNull()
            Me(Me.tableQryPurchaseMaster.CessOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.CessAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessAmtNull()
            Me(Me.tableQryPurchaseMaster.CessAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemeAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.SchemeAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemeAmtNull()
            Me(Me.tableQryPurchaseMaster.SchemeAmtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryReportsRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryReports As QryReportsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryReports = CType(Me.Table,QryReportsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.SLColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SL' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.SLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T1' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T2' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T3' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T4' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T5' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T6() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T6' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T7() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T7' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T8() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T8' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T9() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.T9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T9' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.T9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.D1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D1' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.D1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.D2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D2' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.D2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.D3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D3' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.D3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D4() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.D4Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D4' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.D4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D5() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.D5Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D5' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.D5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C6' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C7' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C8' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.C9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C9' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.C9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.N1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N1' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.N1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
