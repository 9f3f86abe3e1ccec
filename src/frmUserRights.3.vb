Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    Private Sub frmUserRights_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadFirstUser("select * from tblUserRights where UserId='U0000001'")
        ' Doubling each single quote keeps the user id inside the SQL string literal.
        loadNewUser("select * from tblUserRights where UserId='" & Replace(UserIdForRights, "'", "''") & "'")
    End Sub
End Class
