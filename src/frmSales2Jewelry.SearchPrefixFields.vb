Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ' CmdSearch_Click's prefix length and the leading characters it compares with the prefix (the
    ' Var2/Var pair of frmSales2's search).
    Dim StringPart1, StringPart2 As String
End Class
