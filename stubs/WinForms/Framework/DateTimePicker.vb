' The framework's (here Mono's) System.Windows.Forms.DateTimePicker under the name
' WinFormsFramework.DateTimePicker; see ../DateTimePicker.vb.
Namespace WinFormsFramework
    Public Class DateTimePicker
        Inherits System.Windows.Forms.DateTimePicker
    End Class
End Namespace
