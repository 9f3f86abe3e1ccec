' Stand-in for System.Data.OleDb (see OleDbConnection.vb): the parameter types the program names,
' with OLE DB's numbers.
Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Boolean] = 11
        [Date] = 7
        VarWChar = 202
        VarBinary = 204
    End Enum

End Namespace
