' Stand-in for the vendor's SQL Server (reached by the program's System.Data.SqlClient code through
' conSoftSQL and conSoftSQLPromotional, at the address My.Settings.SQLServer/SQLServerPort names).
' It listens on this machine only, speaks the part of TDS 7.4 that SqlClient uses (TdsSession.vb)
' and runs the SQL it is sent on one SQLite file per catalog, made from Schema/<catalog>.sql the
' first time the catalog is opened. It keeps no registration for any machine: what the program asks
' it about registration is answered from those tables alone.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Mono.Data.Sqlite

Namespace SqlServer

    Public Class TdsServer
        Private ReadOnly _listener As TcpListener
        Private ReadOnly _dataDir As String
        Private ReadOnly _schemaDir As String
        Private ReadOnly _catalogs As New Dictionary(Of String, SqliteConnection)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _sessions As New List(Of TcpClient)
        Private _running As Boolean

        ''' <param name="dataDir">Folder of the catalogs' SQLite files (made when missing).</param>
        ''' <param name="schemaDir">Folder of the catalogs' schemas; by default Schema beside this program.</param>
        Public Sub New(ByVal port As Integer, ByVal dataDir As String, Optional ByVal schemaDir As String = Nothing)
            _dataDir = dataDir
            _schemaDir = If(schemaDir, Path.Combine(Path.GetDirectoryName(GetType(TdsServer).Assembly.Location), "Schema"))
            _listener = New TcpListener(IPAddress.Loopback, port)
        End Sub

        Public Sub Start()
            Directory.CreateDirectory(_dataDir)
            _listener.Start()
            _running = True
            Dim t As New Thread(AddressOf AcceptLoop)
            t.IsBackground = True
            t.Start()
        End Sub

        ''' <summary>Stops listening, ends the open sessions and closes the catalogs' files.</summary>
        Public Sub [Stop]()
            _running = False
            _listener.Stop()
            SyncLock _sessions
                For Each c In _sessions
                    c.Close()
                Next
                _sessions.Clear()
            End SyncLock
            SyncLock _catalogs
                For Each c In _catalogs.Values
                    SyncLock c
                        c.Close()
                    End SyncLock
                Next
                _catalogs.Clear()
            End SyncLock
        End Sub

        Private Sub AcceptLoop()
            While _running
                Dim client As TcpClient
                Try
                    client = _listener.AcceptTcpClient()
                Catch
                    Exit While
                End Try
                SyncLock _sessions
                    _sessions.Add(client)
                End SyncLock
                Dim s As New TdsSession(Me, client)
                Dim t As New Thread(AddressOf s.Run)
                t.IsBackground = True
                t.Start()
            End While
        End Sub

        Friend Sub SessionEnded(ByVal client As TcpClient)
            SyncLock _sessions
                _sessions.Remove(client)
            End SyncLock
        End Sub

        ''' <summary>
        ''' The catalog's database (shared by its sessions, which lock it while they use it), made
        ''' from its schema when its file is missing; Nothing for a catalog that has no schema.
        ''' </summary>
        Friend Function OpenCatalog(ByVal name As String) As SqliteConnection
            SyncLock _catalogs
                Dim c As SqliteConnection = Nothing
                If _catalogs.TryGetValue(name, c) Then Return c
                Dim schema As String = Nothing
                If Directory.Exists(_schemaDir) Then
                    For Each f In Directory.GetFiles(_schemaDir, "*.sql")
                        If String.Equals(Path.GetFileNameWithoutExtension(f), name, StringComparison.OrdinalIgnoreCase) Then schema = f
                    Next
                End If
                If schema Is Nothing Then Return Nothing
                Dim dbFile = Path.Combine(_dataDir, Path.GetFileNameWithoutExtension(schema) & ".db3")
                If Not File.Exists(dbFile) Then
                    Dim tmp = dbFile & ".tmp"
                    If File.Exists(tmp) Then File.Delete(tmp)
                    Using make As New SqliteConnection("Data Source=" & tmp)
                        make.Open()
                        Using cmd = make.CreateCommand()
                            cmd.CommandText = File.ReadAllText(schema)
                            cmd.ExecuteNonQuery()
                        End Using
                        make.Close()
                    End Using
                    File.Move(tmp, dbFile)
                End If
                c = New SqliteConnection("Data Source=" & dbFile)
                c.Open()
                _catalogs(name) = c
                Return c
            End SyncLock
        End Function
    End Class
End Namespace
