' Stand-in for System.Data.OleDb (the Jet/Access engine, which Mono does not have), compiled into
' the program so that it takes the place of System.Data.dll's classes of the same names. Each
' Access file (.Accdb/.mdb) named by a connection string's Data Source is an SQLite file at the
' same path, opened through Mono.Data.Sqlite; the program's own file handling (company creation
' from the templates, backups, restore) copies it as it would an Access file. Jet SQL is turned
' into SQLite SQL by JetSql.vb, and values come back with the types Jet gives (JetValues.vb).
' Jet's error texts that the program tests are raised as OleDbException.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Db As SqliteConnection
        Private ReadOnly Tables As New Dictionary(Of String, JetTable)(StringComparer.OrdinalIgnoreCase)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetTextCollation))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>The file the connection string names, as a path of this machine.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim src As String = ""
                For Each part As String In _connectionString.Split(";"c)
                    Dim eq As Integer = part.IndexOf("="c)
                    If eq > 0 AndAlso part.Substring(0, eq).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        src = part.Substring(eq + 1).Trim().Trim(""""c, "'"c)
                    End If
                Next
                ' Backslashes become slashes on a machine whose separator is "/", so this property
                ' can return text other than the connection string's Data Source.
                ' System.Data.OleDb returns the value as written.
                If Path.DirectorySeparatorChar = "/"c Then src = src.Replace("\"c, "/"c)
                Return src
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This gives the SQLite library's version, not the OLE DB provider's as
                ' System.Data.OleDb does.
                Return If(Db IsNot Nothing, Db.ServerVersion, "")
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            ' No Provider keyword is needed or read, unlike System.Data.OleDb, which throws when
            ' the connection string names no provider.
            Dim file As String = DataSource
            If file = "" Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            ' Jet opens an existing file only; it never makes an empty one.
            Dim found As String = OnDisk(Path.GetFullPath(file))
            If found Is Nothing Then Throw New OleDbException("Could not find file '" & Path.GetFullPath(file) & "'.")
            Dim con As New SqliteConnection("Data Source=" & found & ";Pooling=False;Synchronous=Off;Default Timeout=30;FailIfMissing=True")
            Try
                con.Open()
                Using cmd As New SqliteCommand("PRAGMA busy_timeout=30000; SELECT count(*) FROM sqlite_master", con)
                    cmd.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                con.Dispose()
                Throw New OleDbException("Unrecognized database format '" & Path.GetFullPath(file) & "'.", ex)
            End Try
            Db = con
            Tables.Clear()
            _state = ConnectionState.Open
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        ''' <summary>The file as it is named on disk, or Nothing; names match without case, as on Windows.</summary>
        Private Shared Function OnDisk(ByVal full As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return If(IO.File.Exists(full), full, Nothing)
            Dim cur As String = "/"
            For Each part As String In full.Split("/"c)
                If part = "" Then Continue For
                Dim entries As String()
                Try
                    entries = Directory.GetFileSystemEntries(cur)
                Catch ex As Exception
                    Return Nothing
                End Try
                Dim match As String = entries.FirstOrDefault(Function(e) Path.GetFileName(e) = part)
                If match Is Nothing Then match = entries.FirstOrDefault(Function(e) String.Equals(Path.GetFileName(e), part, StringComparison.OrdinalIgnoreCase))
                If match Is Nothing Then Return Nothing
                cur = match
            Next
            Return If(IO.File.Exists(cur), cur, Nothing)
        End Function

        Public Overrides Sub Close()
            If Db IsNot Nothing Then
                Db.Close()
                Db.Dispose()
                Db = Nothing
            End If
            If _state = ConnectionState.Open Then
                _state = ConnectionState.Closed
                OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are not offered in this stub, which throws NotSupportedException for
            ' every isolation level. System.Data.OleDb's connection returns an OleDbTransaction
            ' here.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Friend Sub CheckOpen(ByVal what As String)
            If _state <> ConnectionState.Open Then Throw New InvalidOperationException(what & " requires an open and available Connection. The connection's current state is Closed.")
        End Sub

        ''' <summary>A table of the file with its columns and their types, or Nothing.</summary>
        Friend Function Table(ByVal name As String) As JetTable
            If Db Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Dim t As JetTable = Nothing
            If Tables.TryGetValue(name, t) Then Return t
            Using cmd As New SqliteCommand("SELECT name, sql FROM sqlite_master WHERE type IN ('table','view') AND name = @n COLLATE NOCASE", Db)
                cmd.Parameters.AddWithValue("@n", name)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    If r.Read() Then
                        t = New JetTable With {.Name = r.GetString(0), .Sql = If(r.IsDBNull(1), Nothing, r.GetString(1))}
                    End If
                End Using
            End Using
            If t IsNot Nothing Then
                Using cmd As New SqliteCommand("PRAGMA table_info([" & t.Name & "])", Db)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Dim decl As String = If(r.IsDBNull(2), "", Convert.ToString(r.GetValue(2)))
                            t.Columns.Add(New JetColumn With {.Name = Convert.ToString(r.GetValue(1)), .Declared = decl, .Kind = KindOf(decl)})
                        End While
                    End Using
                End Using
            End If
            Tables(name) = t
            Return t
        End Function

        Friend Sub SchemaChanged()
            Tables.Clear()
        End Sub

        ''' <summary>
        ''' OleDbSchemaGuid.Columns: one row per column (TABLE_NAME, COLUMN_NAME, ORDINAL_POSITION,
        ''' DATA_TYPE, ...), filtered by the restrictions {catalog, schema, table, column}.
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            CheckOpen("GetOleDbSchemaTable")
            ' Only the Columns schema is answered, and any other, such as OleDbSchemaGuid.Tables,
            ' throws ArgumentException in this stub. System.Data.OleDb serves those other schemas
            ' too.
            If schema <> OleDbSchemaGuid.Columns Then Throw New ArgumentException("The schema is not supported: " & schema.ToString())
            ' The table carries seven columns, fewer than OLE DB's Columns rowset, which also has
            ' CHARACTER_MAXIMUM_LENGTH, COLUMN_DEFAULT and more. IS_NULLABLE is set True for every
            ' column, whatever the table declares.
            Dim dt As New DataTable("Columns")
            dt.Columns.Add("TABLE_CATALOG", GetType(String))
            dt.Columns.Add("TABLE_SCHEMA", GetType(String))
            dt.Columns.Add("TABLE_NAME", GetType(String))
            dt.Columns.Add("COLUMN_NAME", GetType(String))
            dt.Columns.Add("ORDINAL_POSITION", GetType(Long))
            dt.Columns.Add("DATA_TYPE", GetType(Integer))
            dt.Columns.Add("IS_NULLABLE", GetType(Boolean))
            Dim wantTable As String = Restriction(restrictions, 2)
            Dim wantColumn As String = Restriction(restrictions, 3)
            Dim names As New List(Of String)
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' ORDER BY name", Db)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read() : names.Add(r.GetString(0)) : End While
                End Using
            End Using
            For Each name As String In names
                If wantTable IsNot Nothing AndAlso Not name.Equals(wantTable, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim t As JetTable = Table(name)
                For i As Integer = 0 To t.Columns.Count - 1
                    Dim c As JetColumn = t.Columns(i)
                    If wantColumn IsNot Nothing AndAlso Not c.Name.Equals(wantColumn, StringComparison.OrdinalIgnoreCase) Then Continue For
                    dt.Rows.Add(DBNull.Value, DBNull.Value, t.Name, c.Name, CLng(i + 1), OleDbTypeOf(c.Kind), True)
                Next
            Next
            Return dt
        End Function

        Private Shared Function Restriction(ByVal r As Object(), ByVal i As Integer) As String
            If r Is Nothing OrElse r.Length <= i OrElse r(i) Is Nothing OrElse r(i) Is DBNull.Value Then Return Nothing
            Return r(i).ToString()
        End Function

        Private Shared Function OleDbTypeOf(ByVal k As JetKind) As Integer
            Select Case k
                Case JetKind.DateTime : Return OleDbType.Date
                Case JetKind.YesNo : Return OleDbType.Boolean
                Case JetKind.Long : Return 3
                Case JetKind.Double : Return 5
                Case JetKind.Currency : Return 6
                Case JetKind.Binary : Return 128
            End Select
            Return 130
        End Function

    End Class

    ''' <summary>
    ''' Jet compares text without regard to case or to trailing spaces ('T00001 ' finds 'T00001'); the
    ''' text columns collate NOCASE, and this takes the place of SQLite's own NOCASE on each connection.
    ''' </summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend NotInheritable Class JetTextCollation
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

End Namespace
