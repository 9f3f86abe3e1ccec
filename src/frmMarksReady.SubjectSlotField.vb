Partial Public Class frmMarksReady
    Inherits System.Windows.Forms.Form

    ''' <summary>The first subject slot after the class's last subject (cmdRepair_Click clears from it to 15).</summary>
    Dim L As Integer

End Class
