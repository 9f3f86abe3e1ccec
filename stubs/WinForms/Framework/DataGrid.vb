' The framework's (here Mono's) System.Windows.Forms.DataGrid under the name
' WinFormsFramework.DataGrid; see ../DataGrid.vb.
Namespace WinFormsFramework
    Public Class DataGrid
        Inherits System.Windows.Forms.DataGrid
    End Class
End Namespace
