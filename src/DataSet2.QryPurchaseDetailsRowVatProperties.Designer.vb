Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SplDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDisc' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SplDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscOn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SplDiscOnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscOn' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SplDiscOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplDiscValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SplDiscValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplDiscValue' in table 'QryPurchaseDetails' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SplDiscValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatMark' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.PrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.PrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.PackMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackMark' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.PackMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.NetRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetRate' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.NetRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.NetAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetAmount' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.NetAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOn1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatOn1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOn1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatOn1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatValue1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatValue1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatValue1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatValue1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOn2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatOn2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOn2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatOn2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatValue2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatValue2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatValue2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatValue2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOn3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatOn3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOn3' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatOn3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatValue3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatValue3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatValue3' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatValue3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOn4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatOn4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOn4' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatOn4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatValue4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatValue4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatValue4' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatValue4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatOn5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatOn5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatOn5' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatOn5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VatValue5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.VatValue5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatValue5' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.VatValue5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disc1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Disc1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disc1' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Disc1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disc2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Disc2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disc2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Disc2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disc3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Disc3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disc3' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Disc3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.DiscMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscMark' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.DiscMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SizeMark() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SizeMarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SizeMark' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SizeMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemePlus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SchemePlusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemePlus' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SchemePlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryPurchaseDetails.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.PurNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurNoNull()
            Me(Me.tableQryPurchaseDetails.PurNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQryPurchaseDetails.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryPurchaseDetails.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNameNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.AccountNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNameNull()
            Me(Me.tableQryPurchaseDetails.AccountNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNull()
            Me(Me.tableQryPurchaseDetails.CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNameNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.ProductNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNameNull()
            Me(Me.tableQryPurchaseDetails.ProductNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchNo1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.BatchNo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNo1Null()
            Me(Me.tableQryPurchaseDetails.BatchNo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchNo2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.BatchNo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNo2Null()
            Me(Me.tableQryPurchaseDetails.BatchNo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.ExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpNull()
            Me(Me.tableQryPurchaseDetails.ExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMrpNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.MrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMrpNull()
            Me(Me.tableQryPurchaseDetails.MrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.RateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateNull()
            Me(Me.tableQryPurchaseDetails.RateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableQryPurchaseDetails.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.FreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreeNull()
            Me(Me.tableQryPurchaseDetails.FreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlusNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.PlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlusNull()
            Me(Me.tableQryPurchaseDetails.PlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSize1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Size1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSize1Null()
            Me(Me.tableQryPurchaseDetails.Size1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSize2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Size2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSize2Null()
            Me(Me.tableQryPurchaseDetails.Size2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCBPackNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CBPackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCBPackNull()
            Me(Me.tableQryPurchaseDetails.CBPackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCBNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCBNull()
            Me(Me.tableQryPurchaseDetails.CBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRplNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.RplColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRplNull()
            Me(Me.tableQryPurchaseDetails.RplColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBonus1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Bonus1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBonus1Null()
            Me(Me.tableQryPurchaseDetails.Bonus1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBonus2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Bonus2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBonus2Null()
            Me(Me.tableQryPurchaseDetails.Bonus2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemeDiscNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SchemeDiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemeDiscNull()
            Me(Me.tableQryPurchaseDetails.SchemeDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableQryPurchaseDetails.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGodownNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.GodownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGodownNull()
            Me(Me.tableQryPurchaseDetails.GodownColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
