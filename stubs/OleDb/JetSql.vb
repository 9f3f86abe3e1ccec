' Stand-in for the Jet/Access engine behind System.Data.OleDb (see OleDbConnection.vb): Jet SQL as
' the program writes it, turned into SQLite SQL. #date# literals, True/False, DELETE * FROM,
' SELECT * INTO, ALTER TABLE ... ADD with several columns, CREATE TABLE with AUTOINCREMENT/Date,
' @name parameters (which OLE DB binds by position), and Jet's conversion of a value to the type
' of the column it is written into or compared with (JetValues). [Bracketed] names, aliases with
' spaces, comma joins and UNION ALL in derived tables are SQLite's own.
Imports System.Text

Namespace Global.System.Data.OleDb

    Friend Enum JetTok
        Space
        Str
        DateLit
        Ident
        Quoted
        Num
        Param
        Op
    End Enum

    Friend Class JetToken
        Public Kind As JetTok
        Public Text As String
        ''' <summary>For a parameter: its place among the command's parameters.</summary>
        Public ParamIndex As Integer = -1
        ''' <summary>The value written instead of the token (a converted literal); Nothing keeps the token.</summary>
        Public Replacement As Object
        Public Replaced As Boolean

        Public Sub New(ByVal k As JetTok, ByVal t As String)
            Kind = k : Text = t
        End Sub

        Public ReadOnly Property Upper As String
            Get
                Return If(Kind = JetTok.Ident, Text.ToUpperInvariant(), "")
            End Get
        End Property

        ''' <summary>A table or column name, without its brackets.</summary>
        Public ReadOnly Property Name As String
            Get
                If Kind = JetTok.Quoted Then Return Text.Substring(1, Text.Length - 2)
                Return Text
            End Get
        End Property

        Public ReadOnly Property IsName As Boolean
            Get
                Return Kind = JetTok.Quoted OrElse (Kind = JetTok.Ident AndAlso Not JetSql.IsKeyword(Text))
            End Get
        End Property
    End Class

    ''' <summary>One SQLite statement: its text, the command parameters its ? take in order, and
    ''' the Jet type of each column it returns where SQLite has no declared type for it.</summary>
    Friend Class JetStatement
        Public Sql As String
        Public Params As New List(Of Integer)
        Public ParamKinds As New Dictionary(Of Integer, JetKind)
        Public Hints As JetKind()
        ''' <summary>The table named by ALTER TABLE, for Jet's "Field ... already exists" text.</summary>
        Public Table As String
    End Class

    Friend Class JetColumn
        Public Name As String
        Public Declared As String
        Public Kind As JetKind
    End Class

    Friend Class JetTable
        Public Name As String
        Public Columns As New List(Of JetColumn)
        Public Sql As String

        Public Function Find(ByVal col As String) As JetColumn
            For Each c As JetColumn In Columns
                If String.Equals(c.Name, col, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function
    End Class

    Friend Module JetSql

        Private ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ORDER", "BY", "GROUP", "HAVING", "AS", "ASC", "DESC",
            "INSERT", "INTO", "VALUES", "UPDATE", "SET", "DELETE", "CREATE", "ALTER", "TABLE", "ADD", "COLUMN",
            "DROP", "UNION", "ALL", "DISTINCT", "ON", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "NULL", "IS",
            "LIKE", "BETWEEN", "IN", "TRUE", "FALSE", "SUM", "COUNT", "MAX", "MIN", "AVG", "TOP", "EXISTS"}

        Friend Function IsKeyword(ByVal s As String) As Boolean
            Return Keywords.Contains(s)
        End Function

        Friend Function Tokenize(ByVal sql As String) As List(Of JetToken)
            Dim list As New List(Of JetToken)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            Dim params As Integer = 0
            While i < n
                Dim c As Char = sql(i)
                Dim start As Integer = i
                If Char.IsWhiteSpace(c) Then
                    While i < n AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                    list.Add(New JetToken(JetTok.Space, sql.Substring(start, i - start)))
                ElseIf c = "'"c OrElse c = """"c Then
                    ' Jet takes '...' and "..." alike as text; a doubled quote stands for one.
                    Dim sb As New StringBuilder
                    i += 1
                    ' If the closing quote never comes, the loop runs to the end of the text and
                    ' everything after the opening quote becomes the string, with no error. Jet
                    ' reports a syntax error for an unclosed string.
                    While i < n
                        If sql(i) = c Then
                            If i + 1 < n AndAlso sql(i + 1) = c Then
                                sb.Append(c) : i += 2
                            Else
                                i += 1 : Exit While
                            End If
                        Else
                            sb.Append(sql(i)) : i += 1
                        End If
                    End While
                    Dim t As New JetToken(JetTok.Str, sql.Substring(start, i - start))
                    t.Replacement = sb.ToString() : t.Replaced = False
                    list.Add(t)
                ElseIf c = "#"c Then
                    Dim e As Integer = sql.IndexOf("#"c, i + 1)
                    ' An unclosed # likewise takes the rest of the text as the date literal, and
                    ' an unclosed bracket takes the rest as the name. Neither raises the syntax
                    ' error that Jet gives.
                    If e < 0 Then e = n - 1
                    i = e + 1
                    list.Add(New JetToken(JetTok.DateLit, sql.Substring(start, i - start)))
                ElseIf c = "["c OrElse c = "`"c Then
                    Dim close As Char = If(c = "["c, "]"c, "`"c)
                    Dim e As Integer = sql.IndexOf(close, i + 1)
                    If e < 0 Then e = n - 1
                    i = e + 1
                    list.Add(New JetToken(JetTok.Quoted, "[" & sql.Substring(start + 1, i - start - 2) & "]"))
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "+"c OrElse sql(i + 1) = "-"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                    If i < n AndAlso (Char.IsLetter(sql(i)) OrElse sql(i) = "_"c) Then
                        ' A name that starts with digits, such as 1R1.
                        While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c) : i += 1 : End While
                        list.Add(New JetToken(JetTok.Ident, sql.Substring(start, i - start)))
                    Else
                        list.Add(New JetToken(JetTok.Num, sql.Substring(start, i - start)))
                    End If
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "$"c) : i += 1 : End While
                    list.Add(New JetToken(JetTok.Ident, sql.Substring(start, i - start)))
                ElseIf c = "?"c OrElse (c = "@"c AndAlso i + 1 < n AndAlso (Char.IsLetterOrDigit(sql(i + 1)) OrElse sql(i + 1) = "_"c)) Then
                    i += 1
                    If c = "@"c Then
                        While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c) : i += 1 : End While
                    End If
                    Dim t As New JetToken(JetTok.Param, sql.Substring(start, i - start))
                    t.ParamIndex = params : params += 1
                    list.Add(t)
                Else
                    If i + 1 < n AndAlso (sql.Substring(i, 2) = "<=" OrElse sql.Substring(i, 2) = ">=" OrElse sql.Substring(i, 2) = "<>" OrElse sql.Substring(i, 2) = "!=") Then
                        i += 2
                    Else
                        i += 1
                    End If
                    list.Add(New JetToken(JetTok.Op, sql.Substring(start, i - start)))
                End If
            End While
            Return list
        End Function

        ''' <summary>The significant tokens (no spaces).</summary>
        Private Function Sig(ByVal all As List(Of JetToken)) As List(Of JetToken)
            Return all.Where(Function(t) t.Kind <> JetTok.Space).ToList()
        End Function

        Private Function Render(ByVal toks As IEnumerable(Of JetToken), ByVal st As JetStatement) As String
            Dim sb As New StringBuilder
            For Each t As JetToken In toks
                If t.Replaced Then
                    Dim v As Object = t.Replacement
                    If v Is DBNull.Value Then
                        sb.Append("NULL")
                    ElseIf TypeOf v Is String Then
                        sb.Append("'").Append(CStr(v).Replace("'", "''")).Append("'")
                    ElseIf TypeOf v Is Double Then
                        sb.Append(CDbl(v).ToString("R", Globalization.CultureInfo.InvariantCulture))
                    Else
                        sb.Append(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                    End If
                    Continue For
                End If
                Select Case t.Kind
                    Case JetTok.Str
                        sb.Append("'").Append(CStr(t.Replacement).Replace("'", "''")).Append("'")
                    Case JetTok.Param
                        sb.Append("?")
                        st.Params.Add(t.ParamIndex)
                    Case JetTok.DateLit
                        Dim d As DateTime? = ParseDate(t.Text.Trim("#"c), True)
                        If Not d.HasValue Then Throw New OleDbException("Syntax error in date in query expression '" & t.Text & "'.")
                        sb.Append("'").Append(StoreDate(d.Value)).Append("'")
                    Case JetTok.Ident
                        Select Case t.Upper
                            Case "TRUE" : sb.Append("-1")
                            Case "FALSE" : sb.Append("0")
                            Case Else
                                ' Jet takes a name that starts with digits (1T1) bare; SQLite needs it bracketed.
                                sb.Append(If(Char.IsDigit(t.Text(0)), "[" & t.Text & "]", t.Text))
                        End Select
                    Case Else
                        sb.Append(t.Text)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>The literal value of a token as Jet reads it, or False when it is no literal.</summary>
        Private Function LiteralOf(ByVal t As JetToken, ByRef v As Object) As Boolean
            Select Case t.Kind
                Case JetTok.Str : v = t.Replacement : Return True
                Case JetTok.Num
                    v = Double.Parse(t.Text, Globalization.CultureInfo.InvariantCulture) : Return True
                Case JetTok.DateLit
                    Dim d As DateTime? = ParseDate(t.Text.Trim("#"c), True)
                    If Not d.HasValue Then Return False
                    v = d.Value : Return True
                Case JetTok.Ident
                    Select Case t.Upper
                        Case "TRUE" : v = True : Return True
                        Case "FALSE" : v = False : Return True
                    End Select
            End Select
            Return False
        End Function

        ''' <summary>Gives a literal or a parameter the type of the column it goes into or is compared with.</summary>
        Private Sub Coerce(ByVal t As JetToken, ByVal k As JetKind, ByVal st As JetStatement)
            If k = JetKind.None OrElse t.Replaced Then Return
            If t.Kind = JetTok.Param Then
                st.ParamKinds(t.ParamIndex) = k
                Return
            End If
            Dim v As Object = Nothing
            If Not LiteralOf(t, v) Then Return
            If k = JetKind.Text Then
                If t.Kind = JetTok.Str Then Return
                If TypeOf v Is Boolean Then v = If(CBool(v), -1.0, 0.0)
                If TypeOf v Is Double Then Return
            End If
            If k = JetKind.Binary Then Return
            t.Replacement = ToStore(v, k)
            t.Replaced = True
        End Sub

        ''' <summary>The tables a statement names, in order.</summary>
        Private Function TablesOf(ByVal s As List(Of JetToken), ByVal schema As Func(Of String, JetTable)) As List(Of JetTable)
            Dim found As New List(Of JetTable)
            For Each t As JetToken In s
                If t.IsName Then
                    Dim tb As JetTable = schema(t.Name)
                    If tb IsNot Nothing AndAlso Not found.Contains(tb) Then found.Add(tb)
                End If
            Next
            Return found
        End Function

        ''' <summary>The column that tokens s(i) (or s(i-2).s(i)) name, if any table of the statement has it.</summary>
        Private Function ColumnAt(ByVal s As List(Of JetToken), ByVal i As Integer, ByVal tables As List(Of JetTable), ByVal schema As Func(Of String, JetTable)) As JetColumn
            If i < 0 OrElse i >= s.Count OrElse Not s(i).IsName Then Return Nothing
            If i >= 2 AndAlso s(i - 1).Text = "." AndAlso s(i - 2).IsName Then
                Dim tb As JetTable = schema(s(i - 2).Name)
                If tb IsNot Nothing Then Return tb.Find(s(i).Name)
            End If
            For Each tb As JetTable In tables
                Dim c As JetColumn = tb.Find(s(i).Name)
                If c IsNot Nothing Then Return c
            Next
            Return Nothing
        End Function

        Private Function IsValueToken(ByVal t As JetToken) As Boolean
            Return t.Kind = JetTok.Str OrElse t.Kind = JetTok.Num OrElse t.Kind = JetTok.DateLit OrElse t.Kind = JetTok.Param OrElse
                (t.Kind = JetTok.Ident AndAlso (t.Upper = "TRUE" OrElse t.Upper = "FALSE"))
        End Function

        ''' <summary>Splits s(from..to-1) at the commas of depth 0.</summary>
        Private Function SplitItems(ByVal s As List(Of JetToken), ByVal from As Integer, ByVal upto As Integer) As List(Of List(Of JetToken))
            Dim items As New List(Of List(Of JetToken))
            Dim cur As New List(Of JetToken)
            Dim depth As Integer = 0
            For i As Integer = from To upto - 1
                Dim t As JetToken = s(i)
                If t.Kind = JetTok.Op AndAlso t.Text = "(" Then depth += 1
                If t.Kind = JetTok.Op AndAlso t.Text = ")" Then depth -= 1
                If depth = 0 AndAlso t.Kind = JetTok.Op AndAlso t.Text = "," Then
                    items.Add(cur) : cur = New List(Of JetToken)
                Else
                    cur.Add(t)
                End If
            Next
            items.Add(cur)
            Return items
        End Function

        Private Function FindTop(ByVal s As List(Of JetToken), ByVal from As Integer, ByVal ParamArray words() As String) As Integer
            Dim depth As Integer = 0
            For i As Integer = from To s.Count - 1
                Dim t As JetToken = s(i)
                If t.Kind = JetTok.Op AndAlso t.Text = "(" Then depth += 1
                If t.Kind = JetTok.Op AndAlso t.Text = ")" Then
                    depth -= 1
                    If depth < 0 Then Return i
                End If
                If depth = 0 AndAlso words.Contains(t.Upper) Then Return i
            Next
            Return s.Count
        End Function

        ''' <summary>Turns one Jet statement into the SQLite statements that do its work.</summary>
        Friend Function Translate(ByVal sql As String, ByVal schema As Func(Of String, JetTable)) As List(Of JetStatement)
            Dim all As List(Of JetToken) = Tokenize(sql)
            Dim s As List(Of JetToken) = Sig(all)
            Dim result As New List(Of JetStatement)
            Dim st As New JetStatement
            If s.Count = 0 Then
                st.Sql = sql : result.Add(st) : Return result
            End If
            Dim verb As String = s(0).Upper
            Dim tables As List(Of JetTable) = TablesOf(s, schema)

            Select Case verb
                Case "DELETE"
                    ' DELETE * FROM t and DELETE t.* FROM t are Jet's; SQLite takes DELETE FROM t.
                    Dim f As Integer = FindTop(s, 1, "FROM")
                    For i As Integer = 1 To f - 1
                        s(i).Kind = JetTok.Space : s(i).Text = " "
                    Next
                Case "CREATE"
                    If s.Count > 1 AndAlso s(1).Upper = "TABLE" Then
                        st.Sql = CreateTable(s) : result.Add(st) : Return result
                    End If
                Case "ALTER"
                    If s.Count > 3 AndAlso s(1).Upper = "TABLE" AndAlso s(3).Upper = "ADD" Then
                        Dim startCol As Integer = If(s.Count > 4 AndAlso s(4).Upper = "COLUMN", 5, 4)
                        For Each item As List(Of JetToken) In SplitItems(s, startCol, s.Count)
                            Dim a As New JetStatement
                            a.Table = s(2).Name
                            a.Sql = "ALTER TABLE " & s(2).Text & " ADD COLUMN " & ColumnDef(item)
                            result.Add(a)
                        Next
                        Return result
                    End If
                Case "INSERT"
                    ' INSERT INTO t (c1, c2) VALUES (v1, v2): each value takes its column's type.
                    If s.Count > 3 AndAlso s(1).Upper = "INTO" Then
                        Dim tb As JetTable = schema(s(2).Name)
                        Dim cols As New List(Of JetColumn)
                        Dim p As Integer = 3
                        If tb IsNot Nothing Then
                            If s(p).Text = "(" Then
                                Dim e As Integer = FindTop(s, p + 1)
                                For Each item As List(Of JetToken) In SplitItems(s, p + 1, e)
                                    cols.Add(If(item.Count = 1, tb.Find(item(0).Name), Nothing))
                                Next
                                p = e + 1
                            Else
                                cols.AddRange(tb.Columns)
                            End If
                            If p < s.Count AndAlso s(p).Upper = "VALUES" AndAlso p + 1 < s.Count AndAlso s(p + 1).Text = "(" Then
                                Dim e As Integer = FindTop(s, p + 2)
                                Dim items As List(Of List(Of JetToken)) = SplitItems(s, p + 2, e)
                                For k As Integer = 0 To Math.Min(items.Count, cols.Count) - 1
                                    If items(k).Count = 1 AndAlso cols(k) IsNot Nothing AndAlso IsValueToken(items(k)(0)) Then Coerce(items(k)(0), cols(k).Kind, st)
                                Next
                            End If
                        End If
                    End If
                Case "SELECT"
                    Dim into As Integer = FindTop(s, 1, "INTO", "FROM")
                    If into < s.Count AndAlso s(into).Upper = "INTO" Then
                        Return SelectInto(all, s, into, schema, tables)
                    End If
                    st.Hints = SelectHints(s, tables, schema)
            End Select

            ' A literal or parameter set into, or compared with, a column takes that column's type.
            For i As Integer = 1 To s.Count - 2
                Dim t As JetToken = s(i)
                If t.Kind <> JetTok.Op Then Continue For
                If Not {"=", "<>", "<", ">", "<=", ">=", "!="}.Contains(t.Text) Then Continue For
                If IsValueToken(s(i + 1)) Then
                    Dim c As JetColumn = ColumnAt(s, i - 1, tables, schema)
                    If c IsNot Nothing Then Coerce(s(i + 1), c.Kind, st)
                ElseIf IsValueToken(s(i - 1)) Then
                    If i + 3 < s.Count AndAlso s(i + 2).Text = "." Then
                        Dim c As JetColumn = ColumnAt(s, i + 3, tables, schema)
                        If c IsNot Nothing Then Coerce(s(i - 1), c.Kind, st)
                    Else
                        Dim c As JetColumn = ColumnAt(s, i + 1, tables, schema)
                        If c IsNot Nothing Then Coerce(s(i - 1), c.Kind, st)
                    End If
                End If
            Next
            st.Sql = Render(all, st)
            result.Add(st)
            Return result
        End Function

        ''' <summary>The Jet type of each column of a SELECT list where SQLite gives none: Count is a Long,
        ''' Sum a Double, Max/Min the type of the column they take.</summary>
        Private Function SelectHints(ByVal s As List(Of JetToken), ByVal tables As List(Of JetTable), ByVal schema As Func(Of String, JetTable)) As JetKind()
            Dim f As Integer = FindTop(s, 1, "FROM")
            Dim hints As New List(Of JetKind)
            Dim pos As Integer = 1
            For Each item As List(Of JetToken) In SplitItems(s, 1, f)
                Dim k As JetKind = JetKind.None
                If item.Count = 1 AndAlso item(0).Text = "*" Then Return Nothing
                If item.Count >= 3 AndAlso item(0).Kind = JetTok.Ident AndAlso item(1).Text = "(" Then
                    Select Case item(0).Upper
                        Case "COUNT" : k = JetKind.Long
                        Case "SUM", "AVG" : k = JetKind.Double
                        Case "MAX", "MIN"
                            Dim close As Integer = item.FindIndex(Function(x) x.Text = ")")
                            If close = 3 OrElse close = 5 Then
                                Dim inner As New List(Of JetToken)(item.GetRange(2, close - 2))
                                Dim c As JetColumn = ColumnAt(inner, inner.Count - 1, tables, schema)
                                If c IsNot Nothing Then k = c.Kind
                            End If
                    End Select
                End If
                hints.Add(k)
            Next
            Return hints.ToArray()
        End Function

        ''' <summary>SELECT ... INTO t FROM s ...: t is made with the columns of s and the rows copied.</summary>
        Private Function SelectInto(ByVal all As List(Of JetToken), ByVal s As List(Of JetToken), ByVal into As Integer, ByVal schema As Func(Of String, JetTable), ByVal tables As List(Of JetTable)) As List(Of JetStatement)
            Dim result As New List(Of JetStatement)
            Dim target As String = s(into + 1).Name
            If schema(target) IsNot Nothing Then Throw New OleDbException("Table '" & target & "' already exists.")
            Dim fromAt As Integer = FindTop(s, into + 2, "FROM")
            Dim source As JetTable = If(fromAt + 1 < s.Count, schema(s(fromAt + 1).Name), Nothing)
            Dim create As New JetStatement
            Dim selectAll As Boolean = (into = 2 AndAlso s(1).Text = "*")
            If source IsNot Nothing AndAlso selectAll AndAlso source.Sql IsNot Nothing Then
                ' The same columns and types as the source table.
                Dim paren As Integer = source.Sql.IndexOf("("c)
                create.Sql = "CREATE TABLE [" & target & "] " & source.Sql.Substring(paren)
                result.Add(create)
                Dim copy As New JetStatement
                Dim body As List(Of JetToken) = all.Where(Function(t) t IsNot s(into) AndAlso t IsNot s(into + 1)).ToList()
                copy.Sql = "INSERT INTO [" & target & "] " & Render(body, copy)
                result.Add(copy)
            Else
                Dim copy As New JetStatement
                Dim body As List(Of JetToken) = all.Where(Function(t) t IsNot s(into) AndAlso t IsNot s(into + 1)).ToList()
                ' This path covers every other SELECT INTO form and uses SQLite's CREATE TABLE AS.
                ' Each new column is declared only with the affinity of its expression, such as
                ' TEXT, INT, REAL or NUM, or with no type at all. Jet's make-table query gives the
                ' new columns the field types of the source.
                copy.Sql = "CREATE TABLE [" & target & "] AS " & Render(body, copy)
                result.Add(copy)
            End If
            Return result
        End Function

        ''' <summary>A Jet column definition as SQLite takes it, keeping Jet's type names that tell the type back.</summary>
        Private Function ColumnDef(ByVal item As List(Of JetToken)) As String
            If item.Count = 0 Then Return ""
            Dim name As String = "[" & item(0).Name & "]"
            Dim rest As String = String.Join(" ", item.Skip(1).Select(Function(t) t.Text)).Replace(" ( ", "(").Replace(" )", ")").Replace("( ", "(")
            Dim typ As String = rest.ToUpperInvariant()
            ' An AUTOINCREMENT or COUNTER column always becomes SQLite's INTEGER PRIMARY KEY
            ' AUTOINCREMENT, and any words after the type are dropped. In Jet, a counter is a
            ' primary key only when it is declared as one, and a second such column here makes
            ' SQLite reject the table.
            If typ.StartsWith("AUTOINCREMENT") OrElse typ.StartsWith("COUNTER") Then Return name & " INTEGER PRIMARY KEY AUTOINCREMENT"
            Select Case KindOf(rest)
                Case JetKind.DateTime : Return name & " DATETIME"
                Case JetKind.Text : Return name & " " & rest & " COLLATE NOCASE"
            End Select
            Return name & " " & rest
        End Function

        Private Function CreateTable(ByVal s As List(Of JetToken)) As String
            Dim open As Integer = s.FindIndex(Function(t) t.Text = "(")
            Dim close As Integer = FindTop(s, open + 1)
            Dim defs As List(Of String) = SplitItems(s, open + 1, close).Select(Function(it) ColumnDef(it)).ToList()
            Return "CREATE TABLE " & s(2).Text & " (" & String.Join(", ", defs) & ")"
        End Function

    End Module

End Namespace
