Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal1Null()
            Me(Me.tableQryPurchaseMaster.GSTTotal1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.GSTTotal2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal2Null()
            Me(Me.tableQryPurchaseMaster.GSTTotal2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.GSTTotal3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal3Null()
            Me(Me.tableQryPurchaseMaster.GSTTotal3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.GSTTotal4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal4Null()
            Me(Me.tableQryPurchaseMaster.GSTTotal4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.GSTTotal5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal5Null()
            Me(Me.tableQryPurchaseMaster.GSTTotal5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal6Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.GSTTotal6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal6Null()
            Me(Me.tableQryPurchaseMaster.GSTTotal6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotalNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseMaster.GSTTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotalNull()
            Me(Me.tableQryPurchaseMaster.GSTTotalColumn) = Global.System.Convert.DBNull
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.N2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N2' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.N2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.N3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N3' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.N3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.N4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N4' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.N4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.N5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N5' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.N5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.P1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P1' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.P1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.P2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P2' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.P2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P3() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryReports.P3Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'P3' in table 'QryReports' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryReports.P3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryReports.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryReports.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSLNull() As Boolean
            Return Me.IsNull(Me.tableQryReports.SLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSLNull()
            Me(Me.tableQryReports.SLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1Null()
            Me(Me.tableQryReports.T1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT2Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT2Null()
            Me(Me.tableQryReports.T2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT3Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT3Null()
            Me(Me.tableQryReports.T3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT4Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT4Null()
            Me(Me.tableQryReports.T4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT5Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT5Null()
            Me(Me.tableQryReports.T5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT6Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT6Null()
            Me(Me.tableQryReports.T6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT7Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT7Null()
            Me(Me.tableQryReports.T7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT8Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT8Null()
            Me(Me.tableQryReports.T8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT9Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.T9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT9Null()
            Me(Me.tableQryReports.T9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsD1Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.D1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetD1Null()
            Me(Me.tableQryReports.D1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsD2Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.D2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetD2Null()
            Me(Me.tableQryReports.D2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsD3Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.D3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetD3Null()
            Me(Me.tableQryReports.D3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsD4Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.D4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetD4Null()
            Me(Me.tableQryReports.D4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsD5Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.D5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetD5Null()
            Me(Me.tableQryReports.D5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1Null()
            Me(Me.tableQryReports.C1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC2Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C2Column)
        End Function
        
    End Class
    
End Class
