Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGST5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGST5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGST5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGST5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGST6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGST6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGST6' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGST6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGSTTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.IGSTTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGSTTotal' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.IGSTTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGST1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGST1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGST1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGST1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGST2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGST2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGST2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGST2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGST3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGST3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGST3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGST3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGST4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGST4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGST4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGST4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGST5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGST5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGST5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGST5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGST6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGST6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGST6' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGST6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGSTTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.CGSTTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGSTTotal' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.CGSTTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGST1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGST1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGST1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGST1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGST2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGST2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGST2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGST2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGST3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGST3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGST3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGST3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGST4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGST4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGST4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGST4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGST5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGST5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGST5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGST5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGST6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGST6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGST6' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGST6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGSTTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.SGSTTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGSTTotal' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.SGSTTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotal1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal1' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotal1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotal2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal2' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotal2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotal3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal3' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotal3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotal4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal4' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotal4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotal5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal5' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotal5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotal6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal6' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotal6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseMaster.GSTTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTTotal' in table 'QryPurchaseMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseMaster.GSTTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryPurchaseMaster.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDFNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.DFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDFNull()
            Me(Me.tableQryPurchaseMaster.DFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeriesNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.SeriesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeriesNull()
            Me(Me.tableQryPurchaseMaster.SeriesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackSlipNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.PackSlipNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackSlipNoNull()
            Me(Me.tableQryPurchaseMaster.PackSlipNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.PurNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurNoNull()
            Me(Me.tableQryPurchaseMaster.PurNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQryPurchaseMaster.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryPurchaseMaster.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRDateNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.RDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRDateNull()
            Me(Me.tableQryPurchaseMaster.RDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvModeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.InvModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvModeNull()
            Me(Me.tableQryPurchaseMaster.InvModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLrNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.LrNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLrNoNull()
            Me(Me.tableQryPurchaseMaster.LrNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLrDateNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.LrDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLrDateNull()
            Me(Me.tableQryPurchaseMaster.LrDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransportNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.TransportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransportNull()
            Me(Me.tableQryPurchaseMaster.TransportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCasesNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.CasesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCasesNull()
            Me(Me.tableQryPurchaseMaster.CasesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.AccountNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNoNull()
            Me(Me.tableQryPurchaseMaster.AccountNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNameNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.AccountNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNameNull()
            Me(Me.tableQryPurchaseMaster.AccountNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableQryPurchaseMaster.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.CityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCityNull()
            Me(Me.tableQryPurchaseMaster.CityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDLNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.DLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDLNull()
            Me(Me.tableQryPurchaseMaster.DLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTINNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.TINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTINNull()
            Me(Me.tableQryPurchaseMaster.TINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.A1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA1Null()
            Me(Me.tableQryPurchaseMaster.A1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.A2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA2Null()
            Me(Me.tableQryPurchaseMaster.A2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.A3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA3Null()
            Me(Me.tableQryPurchaseMaster.A3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.A4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA4Null()
            Me(Me.tableQryPurchaseMaster.A4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsA5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.A5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetA5Null()
            Me(Me.tableQryPurchaseMaster.A5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemsNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.ItemsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemsNull()
            Me(Me.tableQryPurchaseMaster.ItemsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarksNull()
            Me(Me.tableQryPurchaseMaster.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableQryPurchaseMaster.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.CstOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstOnAmtNull()
            Me(Me.tableQryPurchaseMaster.CstOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.CstAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstAmtNull()
            Me(Me.tableQryPurchaseMaster.CstAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.SurchargeOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeOnAmtNull()
            Me(Me.tableQryPurchaseMaster.SurchargeOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.SurchargeAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeAmtNull()
            Me(Me.tableQryPurchaseMaster.SurchargeAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.ExiceOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceOnAmtNull()
            Me(Me.tableQryPurchaseMaster.ExiceOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
