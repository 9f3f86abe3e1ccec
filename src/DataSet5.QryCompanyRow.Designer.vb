Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryCompanyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FTINNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FTINNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTINNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FTINNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSTNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FCSTNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FCSTNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FCSTNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FMobileNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FMobileNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FMobileNo1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FMobileNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FMobileNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FMobileNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FMobileNo2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FMobileNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FDLNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FDLNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FDLNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FDLNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FEmailId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FEmailIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FEmailId' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FEmailIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CAEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.CAEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAEmail' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.CAEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FWebsite() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FWebsiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FWebsite' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FWebsiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FNature() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FNatureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FNature' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FNatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FStatus' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FYear1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FYear1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FYear1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FYear1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FYear2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FYear2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FYear2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FYear2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Logo1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Logo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Signature1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Signature1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Signature1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Signature1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Signature2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Signature2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Signature2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Signature2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Background1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Background1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Background1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Background1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH3' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH4' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH5' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF3' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF4' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF5' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.RNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.RNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FNL() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FNLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FNL' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FNLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCL() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FCLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FCL' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FCLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.PrintNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.PrintNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FGSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FGSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FGSTIN' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FGSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FState() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FState' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FStateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FStateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FStateCode' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FStateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryCompany.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmNameNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FirmNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmNameNull()
            Me(Me.tableQryCompany.FirmNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFPrefixNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FPrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFPrefixNull()
            Me(Me.tableQryCompany.FPrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFProprietorNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FProprietorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFProprietorNull()
            Me(Me.tableQryCompany.FProprietorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAddress1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FAddress1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAddress1Null()
            Me(Me.tableQryCompany.FAddress1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAddress2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FAddress2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAddress2Null()
            Me(Me.tableQryCompany.FAddress2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFCityNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFCityNull()
            Me(Me.tableQryCompany.FCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFTINNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FTINNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFTINNoNull()
            Me(Me.tableQryCompany.FTINNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFCSTNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FCSTNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFCSTNoNull()
            Me(Me.tableQryCompany.FCSTNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFMobileNo1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FMobileNo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFMobileNo1Null()
            Me(Me.tableQryCompany.FMobileNo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFMobileNo2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FMobileNo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFMobileNo2Null()
            Me(Me.tableQryCompany.FMobileNo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFDLNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FDLNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFDLNoNull()
            Me(Me.tableQryCompany.FDLNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFEmailIdNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FEmailIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFEmailIdNull()
            Me(Me.tableQryCompany.FEmailIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAEmailNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.CAEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAEmailNull()
            Me(Me.tableQryCompany.CAEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFWebsiteNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FWebsiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFWebsiteNull()
            Me(Me.tableQryCompany.FWebsiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFNatureNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FNatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFNatureNull()
            Me(Me.tableQryCompany.FNatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFStatusNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFStatusNull()
            Me(Me.tableQryCompany.FStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYear1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FYear1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYear1Null()
            Me(Me.tableQryCompany.FYear1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYear2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FYear2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYear2Null()
            Me(Me.tableQryCompany.FYear2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogo1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Logo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogo1Null()
            Me(Me.tableQryCompany.Logo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignature1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Signature1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignature1Null()
            Me(Me.tableQryCompany.Signature1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignature2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Signature2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignature2Null()
            Me(Me.tableQryCompany.Signature2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackground1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Background1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackground1Null()
            Me(Me.tableQryCompany.Background1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
