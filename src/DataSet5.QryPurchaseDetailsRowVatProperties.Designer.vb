Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsRow
        Inherits Global.System.Data.DataRow
        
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
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HSNCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.HSNCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HSNCode' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.HSNCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commodity() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CommodityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Commodity' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CommodityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CessColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CessValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CessValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CessValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CessValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CstValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.CstValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CstValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.CstValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SurchargeValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SurchargeValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargeValue' in table 'QryPurchaseDetails' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SurchargeValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExiceValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.ExiceValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExiceValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.ExiceValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.SchemeValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeValue' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.SchemeValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Cess2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Cess2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2On() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Cess2OnColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2On' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Cess2OnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess2Value() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.Cess2ValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess2Value' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.Cess2ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Packing() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.PackingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.PackingColumn) = value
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
        
    End Class
    
End Class
