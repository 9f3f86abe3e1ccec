''' <summary>
''' Viewers: who has opened the software and when, from the log frmLogin2 writes (tblUserLog).
''' </summary>
Public Class frmViewers
    Dim mytable As DataTable

    Private Sub frmViewers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboStart(cboUserName, conSoftStart, "select UserName from tblUserMaster order by UserName", "UserName", "")
        ' Clearing the text makes the first fillgrid show every user's entries rather than only
        ' the first name in the list.
        cboUserName.Text = ""
        fillgrid()
    End Sub

    Private Sub fillgrid()
        Try
            ' An empty name selects the whole log. Otherwise only rows whose UserName matches the
            ' combo text exactly are selected. Both queries put the newest entry first, by Id.
            If cboUserName.Text = "" Then
                mytable = getSQLResultStart("Select UserId,UserName,LogDateTime from tblUserLog order by Id Desc", False)
            Else
                mytable = New DataTable
                Dim da As New OleDb.OleDbDataAdapter("Select UserId,UserName,LogDateTime from tblUserLog where UserName=? order by Id Desc", conSoftStart)
                ' OleDb binds parameters by position, so this value fills the single "?" whatever
                ' name it is given.
                da.SelectCommand.Parameters.AddWithValue("UserName", cboUserName.Text)
                da.Fill(mytable)
                da.Dispose()
            End If
            gridView.DataSource = mytable
            ' One width for each selected column, in order: UserId, UserName, LogDateTime.
            Dim a() As Integer = {100, 220, 220}
            SetGridColWidth(mytable, gridView, a, "tblUserLog")
            gridView.ReadOnly = True
            lblTotal.Text = "Total : " & mytable.Rows.Count
        Catch ex As Exception
            ' On failure the message is shown, and the grid and total keep whatever they showed
            ' before.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        fillgrid()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
