' Stand-in for System.Data.OleDb (see OleDbConnection.vb): a Jet SQL statement run on the SQLite
' file of its connection. The text is turned into SQLite SQL (JetSql.vb) and the parameters are
' bound by position; SQLite's errors are raised with Jet's message texts.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Runs Jet SQL text on the SQLite file of its connection. Run has JetSql split and translate
    ''' the text into statements, runs each statement but the last as a non-query, and returns the
    ''' last one's SQLite reader wrapped in an OleDbDataReader. MakeCommand binds parameters by
    ''' their position, converting each to the column kind JetSql reported. The connection is told
    ''' of any CREATE, ALTER or DROP, even one that fails.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is stored but Run never reads it, so every command runs as SQL text; the
        ''' real OleDbCommand handles StoredProcedure and TableDirect differently.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' This stub neither keeps nor applies a transaction, unlike System.Data.OleDb, whose
        ''' commands keep the transaction they are given and run under it.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Nothing
            End Get
            Set(ByVal value As DbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' Cancel does nothing in this stub, whereas the real class tries to cancel the running
        ''' command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim n As Integer = 0
            Using r As OleDbDataReader = Run(CommandBehavior.Default, "ExecuteNonQuery")
                n = r.RecordsAffected
            End Using
            Return n
        End Function

        ''' <summary>The first column of the first row; Nothing when there is no row.</summary>
        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = Run(CommandBehavior.Default, "ExecuteScalar")
                If r.FieldCount > 0 AndAlso r.Read() Then Return r.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return Run(behavior, "ExecuteReader")
        End Function

        Private Function Run(ByVal behavior As CommandBehavior, ByVal what As String) As OleDbDataReader
            If _connection Is Nothing Then Throw New InvalidOperationException(what & ": Connection property has not been initialized.")
            _connection.CheckOpen(what)
            Dim statements As List(Of JetStatement)
            statements = JetSql.Translate(CommandText, AddressOf _connection.Table)
            For i As Integer = 0 To statements.Count - 1
                Dim st As JetStatement = statements(i)
                Dim cmd As SqliteCommand = MakeCommand(st)
                Try
                    If i < statements.Count - 1 Then
                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                    Else
                        Dim r As SqliteDataReader = cmd.ExecuteReader()
                        If IsSchemaChange(st.Sql) Then _connection.SchemaChanged()
                        Return New OleDbDataReader(r, cmd, st.Hints, If((behavior And CommandBehavior.CloseConnection) <> 0, _connection, Nothing))
                    End If
                Catch ex As SqliteException
                    cmd.Dispose()
                    If IsSchemaChange(st.Sql) Then _connection.SchemaChanged()
                    Throw New OleDbException(JetMessage(ex, st), ex)
                End Try
                If IsSchemaChange(st.Sql) Then _connection.SchemaChanged()
            Next
            Return Nothing
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Private Function MakeCommand(ByVal st As JetStatement) As SqliteCommand
            Dim cmd As New SqliteCommand(st.Sql, _connection.Db)
            cmd.CommandTimeout = CommandTimeout
            For Each index As Integer In st.Params
                If index >= _parameters.Count Then
                    cmd.Dispose()
                    Throw New OleDbException("No value given for one or more required parameters.")
                End If
                Dim v As Object = _parameters(index).BoundValue()
                Dim k As JetKind = JetKind.None
                If st.ParamKinds.TryGetValue(index, k) Then v = ToStore(v, k) Else v = Plain(v)
                Dim p As New SqliteParameter()
                p.Value = v
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Private Shared Function IsSchemaChange(ByVal sql As String) As Boolean
            Dim s As String = sql.TrimStart().ToUpperInvariant()
            Return s.StartsWith("CREATE") OrElse s.StartsWith("ALTER") OrElse s.StartsWith("DROP")
        End Function

        ''' <summary>Jet's text for the errors the program recognises; others keep SQLite's words.</summary>
        Private Shared Function JetMessage(ByVal ex As SqliteException, ByVal st As JetStatement) As String
            Dim m As String = ex.Message
            Dim nl As Integer = m.LastIndexOf(ControlChars.Lf)
            If nl >= 0 Then m = m.Substring(nl + 1)
            m = m.Trim()
            If m.StartsWith("no such table: ") Then
                Return "The Microsoft Access database engine cannot find the input table or query '" & m.Substring(15) & "'. Make sure it exists and that its name is spelled correctly."
            ElseIf m.StartsWith("table ") AndAlso m.EndsWith(" already exists") Then
                Return "Table '" & m.Substring(6, m.Length - 6 - 15).Trim(""""c, "["c, "]"c) & "' already exists."
            ElseIf m.StartsWith("duplicate column name: ") Then
                Return "Field '" & m.Substring(23) & "' already exists in table '" & st.Table & "'."
            ElseIf m.StartsWith("UNIQUE constraint failed") OrElse m.Contains("PRIMARY KEY must be unique") Then
                Return "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again."
            ElseIf m.StartsWith("no such column: ") Then
                Return "No value given for one or more required parameters."
            ElseIf m.Contains("syntax error") OrElse m.StartsWith("incomplete input") Then
                Return "Syntax error in query expression (" & m & ")."
            End If
            Return m
        End Function

    End Class

End Namespace
