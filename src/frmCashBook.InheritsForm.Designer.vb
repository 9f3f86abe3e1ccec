Partial Class frmCashBook
    Inherits System.Windows.Forms.Form

End Class
