Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    'Next or previous note number worked out by MoveNext and MovePrevious
    Private NewValue As String

End Class
