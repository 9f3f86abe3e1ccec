' Stand-in for the vendor's SQL Server (see TdsServer.vb): the T-SQL that SQLite reads otherwise,
' turned into SQLite's. Quoted text is left as it is; only the statement around it changes.
Imports System.Text.RegularExpressions

Namespace SqlServer

    Friend Module TSql
        Private ReadOnly Rules As (Pattern As Regex, Replacement As String)() = {
            (New Regex("(\[dbo\]|\bdbo)\s*\.\s*", RegexOptions.IgnoreCase), ""),
            (New Regex("\bset\s+nocount\s+(on|off)\s*;?", RegexOptions.IgnoreCase), ""),
            (New Regex("\bgetdate\s*\(\s*\)", RegexOptions.IgnoreCase), "datetime('now','localtime')"),
            (New Regex("\bisnull\s*\(", RegexOptions.IgnoreCase), "ifnull("),
            (New Regex("\blen\s*\(", RegexOptions.IgnoreCase), "length("),
            (New Regex("@@identity\b|\bscope_identity\s*\(\s*\)", RegexOptions.IgnoreCase), "last_insert_rowid()")}
        Private ReadOnly Top As New Regex("\bselect(\s+distinct)?\s+top\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)

        Public Function ToSqlite(ByVal sql As String) As String
            ' Split into text outside quotes (even entries) and quoted literals (odd entries).
            Dim parts As New List(Of String)
            Dim sb As New StringBuilder
            Dim i = 0
            While i < sql.Length
                Dim c = sql(i)
                If c = "'"c Then
                    ' N'...' is a Unicode literal in T-SQL; SQLite's text is Unicode already.
                    If sb.Length > 0 AndAlso (sb(sb.Length - 1) = "N"c OrElse sb(sb.Length - 1) = "n"c) AndAlso
                       (sb.Length = 1 OrElse Not (Char.IsLetterOrDigit(sb(sb.Length - 2)) OrElse sb(sb.Length - 2) = "_"c)) Then
                        sb.Length -= 1
                    End If
                    parts.Add(sb.ToString()) : sb.Clear()
                    Dim j = i + 1
                    While j < sql.Length
                        If sql(j) = "'"c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        j += 1
                    End While
                    parts.Add(sql.Substring(i, Math.Min(j, sql.Length - 1) - i + 1))
                    i = j + 1
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            parts.Add(sb.ToString())

            Dim limit As String = Nothing
            For k = 0 To parts.Count - 1 Step 2
                Dim s = parts(k)
                For Each r In Rules
                    s = r.Pattern.Replace(s, r.Replacement)
                Next
                ' Only the first TOP in each unquoted stretch becomes a limit. The limit is put
                ' once at the end of the whole text, so it holds the last number found. SQL Server
                ' applies each TOP to its own SELECT.
                Dim m = Top.Match(s)
                If m.Success Then
                    limit = m.Groups(2).Value
                    s = s.Substring(0, m.Index) & "select" & m.Groups(1).Value & " " & s.Substring(m.Index + m.Length)
                End If
                parts(k) = s
            Next
            Dim result = String.Concat(parts)
            If limit IsNot Nothing Then result = result.TrimEnd().TrimEnd(";"c) & " LIMIT " & limit
            Return result
        End Function
    End Module
End Namespace
