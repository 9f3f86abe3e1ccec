' Stand-in for System.Data.OleDb (see OleDbConnection.vb): the error the Jet engine raises, with
' Jet's message text, which the program's helpers compare (ModFunction getSQLResult*).
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    <Serializable>
    Public NotInheritable Class OleDbException
        Inherits DbException

        ' Jet's errors all carry E_FAIL.
        Friend Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
            HResult = -2147467259
        End Sub

    End Class

End Namespace
