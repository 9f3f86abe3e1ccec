Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryCompanyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF4Null()
            Me(Me.tableQryCompany.FF4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF5Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF5Null()
            Me(Me.tableQryCompany.FF5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryLetterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryLetter As QryLetterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryLetter = CType(Me.Table,QryLetterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdNew' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UIdNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UNameNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameNew' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UNameNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UIdUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdUpdate' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UIdUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UNameUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameUpdate' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UNameUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UIdDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdDelete' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UIdDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.UNameDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameDelete' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.UNameDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.RefNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefNo' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.RefNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LetterNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.LetterNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LetterNo' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.LetterNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property To1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.To1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'To1' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.To1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Matter() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.MatterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Matter' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.MatterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.DeleteModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteMode' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.DeleteModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.DateTime1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime1' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.DateTime1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryLetter.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'QryLetter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryLetter.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryLetter.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdNewNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.UIdNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdNewNull()
            Me(Me.tableQryLetter.UIdNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameNewNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.UNameNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameNewNull()
            Me(Me.tableQryLetter.UNameNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.UIdUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdUpdateNull()
            Me(Me.tableQryLetter.UIdUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.UNameUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameUpdateNull()
            Me(Me.tableQryLetter.UNameUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdDeleteNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.UIdDeleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdDeleteNull()
            Me(Me.tableQryLetter.UIdDeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameDeleteNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.UNameDeleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameDeleteNull()
            Me(Me.tableQryLetter.UNameDeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefNoNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.RefNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefNoNull()
            Me(Me.tableQryLetter.RefNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLetterNoNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.LetterNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLetterNoNull()
            Me(Me.tableQryLetter.LetterNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatedNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.DatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatedNull()
            Me(Me.tableQryLetter.DatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTo1Null() As Boolean
            Return Me.IsNull(Me.tableQryLetter.To1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTo1Null()
            Me(Me.tableQryLetter.To1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatterNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.MatterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatterNull()
            Me(Me.tableQryLetter.MatterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeleteModeNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.DeleteModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeleteModeNull()
            Me(Me.tableQryLetter.DeleteModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTime1Null() As Boolean
            Return Me.IsNull(Me.tableQryLetter.DateTime1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTime1Null()
            Me(Me.tableQryLetter.DateTime1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableQryLetter.EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailNull()
            Me(Me.tableQryLetter.EmailColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryPrintingRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryPrinting As QryPrintingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryPrinting = CType(Me.Table,QryPrintingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.H1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H1' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.H1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.H2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H2' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.H2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.H3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H3' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.H3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.H4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H4' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.H4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.H5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'H5' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.H5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.F1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.F1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.F2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.F2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.F3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.F3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.F4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.F4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPrinting.F5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5' in table 'QryPrinting' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPrinting.F5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryPrinting.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsH1Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.H1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetH1Null()
            Me(Me.tableQryPrinting.H1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsH2Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.H2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetH2Null()
            Me(Me.tableQryPrinting.H2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsH3Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.H3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetH3Null()
            Me(Me.tableQryPrinting.H3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsH4Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.H4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetH4Null()
            Me(Me.tableQryPrinting.H4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsH5Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.H5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetH5Null()
            Me(Me.tableQryPrinting.H5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsF1Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.F1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetF1Null()
            Me(Me.tableQryPrinting.F1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsF2Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.F2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetF2Null()
            Me(Me.tableQryPrinting.F2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsF3Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.F3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetF3Null()
            Me(Me.tableQryPrinting.F3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsF4Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.F4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetF4Null()
            Me(Me.tableQryPrinting.F4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsF5Null() As Boolean
            Return Me.IsNull(Me.tableQryPrinting.F5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetF5Null()
            Me(Me.tableQryPrinting.F5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryProductMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryProductMaster As QryProductMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryProductMaster = CType(Me.Table,QryProductMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.UIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdNew' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.UIdNewColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
