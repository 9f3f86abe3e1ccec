' Stand-in for System.Windows.Forms.DataGrid, compiled into the program so that it takes the place
' of the framework's class of that name. Mono's grid, on losing the focus, ends the current edit of
' its list even when it has none (no DataSource yet) and throws; .NET's does so only with a list.
' frmAccountMaster's Load moves the focus from its empty grid to cmdNew. Everything else is the
' framework's grid.
Namespace Global.System.Windows.Forms
    Public Class DataGrid
        Inherits Global.WinFormsFramework.DataGrid

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Try
                MyBase.OnLeave(e)
            Catch ex As NullReferenceException When ListManager Is Nothing
            End Try
        End Sub
    End Class
End Namespace
