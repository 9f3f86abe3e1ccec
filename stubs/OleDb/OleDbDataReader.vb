' Stand-in for System.Data.OleDb (see OleDbConnection.vb): the rows of a statement, read from
' SQLite and given the .NET types Jet gives: Date/Time columns as Date, Yes/No as Boolean, Long as
' Integer, Double as Double, Currency as Decimal, whatever text form the value was stored in.
Imports System.Data.Common
Imports System.Reflection
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _reader As SqliteDataReader
        Private ReadOnly _command As SqliteCommand
        Private ReadOnly _closeWith As OleDbConnection
        Private ReadOnly _kinds As JetKind()
        Private _closed As Boolean

        ' SQLite keeps a value in one of its storage classes whatever the column's declared type;
        ' Mono.Data.Sqlite tells the class of the current value only through GetSQLiteType.
        Private Shared ReadOnly StorageOf As MethodInfo = GetType(SqliteDataReader).GetMethod("GetSQLiteType", BindingFlags.NonPublic Or BindingFlags.Instance)
        Private Shared AffinityField As FieldInfo

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal command As SqliteCommand, ByVal hints As JetKind(), ByVal closeWith As OleDbConnection)
            _reader = reader : _command = command : _closeWith = closeWith
            Dim n As Integer = reader.FieldCount
            ReDim _kinds(n - 1)
            For i As Integer = 0 To n - 1
                _kinds(i) = KindOf(reader.GetDataTypeName(i))
                If _kinds(i) = JetKind.None AndAlso hints IsNot Nothing AndAlso i < hints.Length Then _kinds(i) = hints(i)
            Next
        End Sub

        ''' <summary>The value as SQLite stores it, without Mono.Data.Sqlite's conversions.</summary>
        Private Function Raw(ByVal i As Integer) As Object
            If _reader.IsDBNull(i) Then Return DBNull.Value
            If StorageOf IsNot Nothing Then
                Dim t As Object = StorageOf.Invoke(_reader, New Object() {i})
                If AffinityField Is Nothing Then AffinityField = t.GetType().GetField("Affinity", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
                Select Case CInt(AffinityField.GetValue(t))
                    Case TypeAffinity.Int64 : Return _reader.GetInt64(i)
                    Case TypeAffinity.Double : Return _reader.GetDouble(i)
                    Case TypeAffinity.Text : Return _reader.GetString(i)
                    Case TypeAffinity.Blob
                        Dim len As Long = _reader.GetBytes(i, 0, Nothing, 0, 0)
                        Dim b(CInt(len) - 1) As Byte
                        If len > 0 Then _reader.GetBytes(i, 0, b, 0, CInt(len))
                        Return b
                End Select
            End If
            Return _reader.GetValue(i)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return FromStore(Raw(ordinal), _kinds(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return ClrType(_kinds(ordinal))
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _reader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _reader.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To FieldCount - 1
                If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _kinds.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _reader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _reader.RecordsAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return _reader.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            _reader.Close()
            _command.Dispose()
            If _closeWith IsNot Nothing Then _closeWith.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>The columns as DataAdapter.Fill reads them.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            If FieldCount = 0 Then Return Nothing
            Dim dt As New DataTable("SchemaTable")
            dt.Columns.Add("ColumnName", GetType(String))
            dt.Columns.Add("ColumnOrdinal", GetType(Integer))
            dt.Columns.Add("ColumnSize", GetType(Integer))
            dt.Columns.Add("NumericPrecision", GetType(Short))
            dt.Columns.Add("NumericScale", GetType(Short))
            dt.Columns.Add("DataType", GetType(Type))
            dt.Columns.Add("ProviderType", GetType(Integer))
            dt.Columns.Add("IsLong", GetType(Boolean))
            dt.Columns.Add("AllowDBNull", GetType(Boolean))
            dt.Columns.Add("IsReadOnly", GetType(Boolean))
            dt.Columns.Add("IsRowVersion", GetType(Boolean))
            dt.Columns.Add("IsUnique", GetType(Boolean))
            dt.Columns.Add("IsKey", GetType(Boolean))
            dt.Columns.Add("IsAutoIncrement", GetType(Boolean))
            dt.Columns.Add("BaseSchemaName", GetType(String))
            dt.Columns.Add("BaseCatalogName", GetType(String))
            dt.Columns.Add("BaseTableName", GetType(String))
            dt.Columns.Add("BaseColumnName", GetType(String))
            For i As Integer = 0 To FieldCount - 1
                ' Each column gets ColumnSize -1, AllowDBNull True, IsKey, IsUnique and
                ' IsAutoIncrement False, and no base table, whatever the table declares.
                ' System.Data.OleDb fills these from the provider's metadata, so keys, sizes and
                ' base names read from this table differ.
                dt.Rows.Add(GetName(i), i, -1, DBNull.Value, DBNull.Value, GetFieldType(i), 0, False, True, False, False, False, False, False, DBNull.Value, DBNull.Value, DBNull.Value, GetName(i))
            Next
            Return dt
        End Function

        ''' <summary>
        ''' The typed getters convert with Visual Basic's CBool, CInt, CStr and the like, so
        ''' GetInt32 on a Double or GetString on a number succeeds here. System.Data.OleDb's getters
        ''' throw InvalidCastException when the column's type is not the one asked for.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        ''' <summary>With a Nothing buffer, the length of the field; otherwise the bytes copied.</summary>
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim v As Object = GetValue(ordinal)
            If v Is DBNull.Value Then Throw New InvalidCastException("Specified cast is not valid.")
            Dim b As Byte() = CType(v, Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CStr(GetValue(ordinal))(0)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim s As String = CStr(GetValue(ordinal))
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return New Guid(CStr(GetValue(ordinal)))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

    End Class

End Namespace
