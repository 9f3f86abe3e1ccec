' Stand-in for System.Data.OleDb (see OleDbConnection.vb): the schema rowset that
' OleDbConnection.GetOleDbSchemaTable gives (frmFeeCollection reads Columns).
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Columns As Guid = New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

End Namespace
