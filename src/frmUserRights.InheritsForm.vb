Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

End Class
