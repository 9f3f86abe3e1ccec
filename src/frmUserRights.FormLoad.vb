Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    Private Sub frmUserRights_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            loadFirstUser("select * from tblUserRights where UserId='U0000001'")
            ' Doubling each single quote keeps the user id inside the SQL string literal.
            loadNewUser("select * from tblUserRights where UserId='" & Replace(UserIdForRights, "'", "''") & "'")
        Catch
            ' A load that failed part-way (its message shown) closes the screen, so no mix of rights
            ' is saved; the close waits until Load has returned.
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End Try
        ' Mono's ToolStripMenuItem ignores CheckOnClick on an item with a drop-down (Sales, Purchase,
        ' CashBook...), so such an item toggles on its own Click here, as .NET's does.
        For Each mnu As ToolStripMenuItem In {FileMenu, ViewMenu, ToolStripMenuItem3, ToolsMenu}.SelectMany(Function(t) t.DropDownItems.OfType(Of ToolStripMenuItem)()).Where(Function(x) x.HasDropDownItems AndAlso x.CheckOnClick)
            mnu.CheckOnClick = False
            AddHandler mnu.Click, Sub() mnu.Checked = Not mnu.Checked
        Next
    End Sub
End Class
