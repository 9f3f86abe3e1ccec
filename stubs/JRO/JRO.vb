' Stand-in for JRO (Jet and Replication Objects), of which the program uses JetEngine.CompactDatabase.
' There is no Jet engine here; the program's database is SQLite (stubs/OleDb), so compacting is
' SQLite's VACUUM INTO: the database named by the source connection string's Data Source is
' written, compacted, to the file named by the target's Data Source (which must not exist, as with Jet).
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.JRO

    Public Class JetEngine

        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim source As String = DataSource(SourceConnection)
            Dim target As String = DataSource(Destconnection)
            If Not File.Exists(source) Then Throw New FileNotFoundException("Could not find file '" & source & "'.", source)
            If File.Exists(target) Then Throw New IOException("Database already exists: '" & target & "'.")
            Using con As New SqliteConnection("Data Source=" & source)
                con.Open()
                Using cmd As New SqliteCommand("VACUUM INTO @target", con)
                    cmd.Parameters.AddWithValue("@target", target)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>The Data Source of an OLE DB connection string, as a path of this machine.</summary>
        Private Shared Function DataSource(connection As String) As String
            For Each part As String In connection.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso part.Substring(0, eq).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Dim value As String = part.Substring(eq + 1).Trim().Trim(""""c, "'"c)
                    If Path.DirectorySeparatorChar <> "\"c Then value = value.Replace("\"c, Path.DirectorySeparatorChar)
                    Return value
                End If
            Next
            Throw New ArgumentException("No Data Source in the connection string.")
        End Function
    End Class

End Namespace
