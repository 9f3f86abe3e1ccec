Partial Class frmLogin2
    ''' <summary>
    ''' Class-level Dim makes both fields Private to frmLogin2.
    ''' </summary>
    Dim HDDId, UserMobileNo As String
End Class
