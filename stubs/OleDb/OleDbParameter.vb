' Stand-in for System.Data.OleDb (see OleDbConnection.vb): a command's parameters. As with OLE DB,
' names are not looked at when the command runs: the Nth parameter fills the Nth ? or @name.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _name As String = ""
        Private _type As OleDbType = OleDbType.VarWChar
        Private _value As Object

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The type is not inferred from the value here, so OleDbType stays VarWChar whatever the
        ''' value is. The real OleDbParameter infers it, for instance Integer for an Int32.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = name : _value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            _name = name : _type = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            _name = name : _type = dataType : Me.Size = size : Me.SourceColumn = sourceColumn
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return _type
            End Get
            Set(ByVal value As OleDbType)
                _type = value
            End Set
        End Property

        ''' <summary>
        ''' Setting DbType is ignored in this stub. The real class changes OleDbType to match the
        ''' DbType it is given.
        ''' </summary>
        Public Overrides Property DbType As DbType
            Get
                Select Case _type
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.VarBinary : Return DbType.Binary
                End Select
                Return DbType.String
            End Get
            Set(ByVal value As DbType)
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        ''' <summary>
        ''' This is empty in this stub. The real ResetDbType makes the parameter's type follow its
        ''' value again.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub

        ''' <summary>The value as the command hands it on: of the parameter's type where one was given.</summary>
        Friend Function BoundValue() As Object
            Dim v As Object = _value
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            Select Case _type
                Case OleDbType.Date
                    If TypeOf v Is String Then
                        Dim d As DateTime? = ParseDate(CStr(v))
                        If d.HasValue Then Return d.Value
                    End If
                Case OleDbType.Boolean
                    If TypeOf v Is String Then Return CLng(ToStore(v, JetKind.YesNo)) <> 0
            End Select
            Return v
        End Function

    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly Items As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            Items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return Items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                Items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal name As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & name & "' is not contained by this OleDbParameterCollection.")
                Return Items(i)
            End Get
            Set(ByVal value As OleDbParameter)
                ' A name that is not in the collection reaches Items(-1) and throws
                ' ArgumentOutOfRangeException here. The getter and the real collection throw
                ' IndexOutOfRangeException instead. RemoveAt, GetParameter and SetParameter by
                ' name behave the same way here.
                Items(IndexOf(name)) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return Items
            End Get
        End Property

        ''' <summary>
        ''' Nothing is checked here, so Nothing or a parameter already in another collection is
        ''' simply added. The real collection throws for both.
        ''' </summary>
        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            Items.Add(CType(value, OleDbParameter))
            Return Items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values : Add(v) : Next
        End Sub

        Public Overrides Sub Clear()
            Items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return Items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return Items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return Items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return Items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            Items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            Items.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return Items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            Items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            Items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

    End Class

End Namespace
