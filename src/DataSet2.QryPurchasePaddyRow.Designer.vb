Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchasePaddyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Id' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Groupp() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.GrouppColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groupp' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.GrouppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mode' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VehicleNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.VehicleNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VehicleNo' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.VehicleNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrossWeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.GrossWeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrossWeight' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.GrossWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TyreWeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.TyreWeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TyreWeight' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.TyreWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaddyWeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.PaddyWeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaddyWeight' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.PaddyWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalBag() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.TotalBagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalBag' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.TotalBagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lamba() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.LambaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lamba' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.LambaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DagiLamba() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.DagiLambaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DagiLamba' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.DagiLambaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mota() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.MotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mota' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.MotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DagiMota() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.DagiMotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DagiMota' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.DagiMotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mansuri() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.MansuriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mansuri' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.MansuriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DagiMansuri() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.DagiMansuriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DagiMansuri' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.DagiMansuriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Katarni() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.KatarniColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Katarni' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.KatarniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Moisture() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.MoistureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moisture' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.MoistureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Khakhari() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.KhakhariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Khakhari' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.KhakhariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dust() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.DustColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dust' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.DustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Others() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.OthersColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Others' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.OthersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Deduction() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.DeductionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deduction' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.DeductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetPayable() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchasePaddy.NetPayableColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetPayable' in table 'QryPurchasePaddy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchasePaddy.NetPayableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryPurchasePaddy.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdNull()
            Me(Me.tableQryPurchasePaddy.IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQryPurchasePaddy.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryPurchasePaddy.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.AccountNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNoNull()
            Me(Me.tableQryPurchasePaddy.AccountNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNameNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.AccountNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNameNull()
            Me(Me.tableQryPurchasePaddy.AccountNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableQryPurchasePaddy.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrouppNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.GrouppColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrouppNull()
            Me(Me.tableQryPurchasePaddy.GrouppColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableQryPurchasePaddy.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVehicleNoNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.VehicleNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVehicleNoNull()
            Me(Me.tableQryPurchasePaddy.VehicleNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrossWeightNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.GrossWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrossWeightNull()
            Me(Me.tableQryPurchasePaddy.GrossWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTyreWeightNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.TyreWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTyreWeightNull()
            Me(Me.tableQryPurchasePaddy.TyreWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaddyWeightNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.PaddyWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaddyWeightNull()
            Me(Me.tableQryPurchasePaddy.PaddyWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalBagNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.TotalBagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalBagNull()
            Me(Me.tableQryPurchasePaddy.TotalBagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLambaNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.LambaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLambaNull()
            Me(Me.tableQryPurchasePaddy.LambaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDagiLambaNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.DagiLambaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDagiLambaNull()
            Me(Me.tableQryPurchasePaddy.DagiLambaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMotaNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.MotaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMotaNull()
            Me(Me.tableQryPurchasePaddy.MotaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDagiMotaNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.DagiMotaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDagiMotaNull()
            Me(Me.tableQryPurchasePaddy.DagiMotaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMansuriNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.MansuriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMansuriNull()
            Me(Me.tableQryPurchasePaddy.MansuriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDagiMansuriNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.DagiMansuriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDagiMansuriNull()
            Me(Me.tableQryPurchasePaddy.DagiMansuriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKatarniNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.KatarniColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKatarniNull()
            Me(Me.tableQryPurchasePaddy.KatarniColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMoistureNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.MoistureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoistureNull()
            Me(Me.tableQryPurchasePaddy.MoistureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKhakhariNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.KhakhariColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKhakhariNull()
            Me(Me.tableQryPurchasePaddy.KhakhariColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDustNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.DustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDustNull()
            Me(Me.tableQryPurchasePaddy.DustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOthersNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchasePaddy.OthersColumn)
        End Function
        
    End Class
    
End Class
