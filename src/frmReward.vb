' Lets a support user log in and then work a ticket queue. The login handler checks the id and pin
' against tblValradorId and records the user's Category, then shows the ticket panel and fills the
' grid. fillgrid builds its query from the checked radio button and the Category. Selecting a grid
' row loads that ticket into the detail boxes and into TicketNo, FileName and Status. The Accept,
' Solved and Rejected buttons update the row keyed by that stored TicketNo, so a row must be
' selected before they are used.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Public Class frmReward
    ''' <summary>
    ''' These hold the selected ticket's key, file name and status, set by GridClick, and the
    ''' logged-in user's Category, set at login. The action buttons read these fields rather than
    ''' the grid.
    ''' </summary>
    Dim TicketNo, UserCategory, FileName, Status As String

    ''' <summary>
    ''' Doubles each single quote so that a value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil. Each value that this form joins into query text passes through here
    ''' first.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click

        ' TextLength is compared with the string "6", which Visual Basic converts to a number, so
        ' the id must be exactly six characters long. The pin check below likewise requires
        ' exactly four characters.
        If txtValradorId.TextLength <> "6" Then
            lblMsg.Text = "Invalid Valrador."
            txtValradorId.Focus()
            Exit Sub
        End If
        If txtPin.TextLength <> "4" Then
            lblMsg.Text = "Invalid Pin."
            txtPin.Focus()
            Exit Sub
        End If
        ' The connection is opened before the count query runs. The check passes only for a
        ' matching id and pin whose row has Status Show and a Category of Admin, User or
        ' eOperator.
        StartingConnectionSQL()
        If Not (isidexistSQL("select count(ValradorId) from tblValradorId where  ValradorId = '" & SqlText(txtValradorId.Text) & "' and Pin = '" & SqlText(txtPin.Text) & "' and Status = 'Show' and (Category='Admin' or Category='User'  or Category='eOperator') ")) Then
            lblMsg.Text = "Invalid Valrador Id or Pin."
            Exit Sub
        End If

        ' Category is read again by id alone; the row exists because the check above matched it.
        ' UserCategory then decides which filters fillgrid applies.
        mytable = getSQLResultWithSQL("Select Category from tblValradorId where ValradorId='" & SqlText(txtValradorId.Text) & "'", False)
        UserCategory = mytable.Rows(0)(0).ToString()
        ' Replaces the login panel with the ticket panel and reveals the CRM button.
        Panel01.Visible = False
        Panel02.Visible = True
        cmdCRM.Visible = True
        fillgrid()

    End Sub

    Private Sub fillgrid()
        Try
            Panel03.Visible = False
            Panel04.Visible = False

            ' Admins see every ticket with the chosen status. Other users see all Pending or Send
            ' tickets, but for Accepted, Solved and Closed only those whose SupportId equals their
            ' own id. If no radio button is checked, strQuery keeps whatever text it held before.
            If UserCategory = "Admin" Then

                If rdoPending.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Pending' or Status='Send' order by SL desc"
                ElseIf rdoAccept.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Accepted' order by SL desc"
                ElseIf rdoSolved.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Solved' order by SL desc"
                ElseIf rdoClosed.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Closed'  order by SL desc"
                End If
            Else
                If rdoPending.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Pending' or Status='Send' order by SL desc"
                ElseIf rdoAccept.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Accepted' and SupportId='" & SqlText(txtValradorId.Text) & "'order by SL desc"
                ElseIf rdoSolved.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Solved' and SupportId='" & SqlText(txtValradorId.Text) & "'order by SL desc"
                ElseIf rdoClosed.Checked Then
                    strQuery = "Select TicketNo,Dated,Organization from tblTicketCreate where Status='Closed'  and SupportId='" & SqlText(txtValradorId.Text) & "'order by SL desc"
                End If
            End If


            mytable1 = getSQLResultWithSQL(strQuery, False)
            If mytable.Rows.Count > 0 Then
                gridView.DataSource = mytable1
                ' These are the widths of the three selected columns: TicketNo, Dated and
                ' Organization.
                Dim colw() As Integer = {150, 150, 400}
                SetGridColWidth(mytable1, gridView, colw, "Ravi")
                gridView.ReadOnly = True
                gridView.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmReward_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        txtValradorId.Focus()
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub GridClick()

        ' First hides the detail panels, the file link and the per-ticket buttons, then reloads
        ' the current row's ticket using the value in its first grid column.
        Panel03.Visible = False
        Panel04.Visible = False
        lblFile.Visible = False
        cmdAccept.Visible = True

        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            strQuery = "select  TicketNo,Description,MobileNo,Solution,FileName,Status from tblTicketCreate where TicketNo ='" & SqlText(gridView(i, 0).ToString()) & "'"
            mytable = getSQLResultWithSQL(strQuery, False)
            ' Panel03 shows the details. Any status other than Pending also shows Panel04 and
            ' hides Accept, so a Send ticket is treated here as already taken.
            If mytable.Rows.Count > 0 Then
                TicketNo = mytable.Rows(0)(0).ToString()
                txtMessage.Text = mytable.Rows(0)(1).ToString()
                txtMobileNo.Text = mytable.Rows(0)(2).ToString()
                txtSolution.Text = mytable.Rows(0)(3).ToString()
                FileName = mytable.Rows(0)(4).ToString()
                Status = mytable.Rows(0)(5).ToString()
                If FileName <> "" Then
                    lblFile.Visible = True
                End If
                Panel03.Visible = True
                If Status <> "Pending" Then
                    Panel04.Visible = True
                    cmdAccept.Visible = False
                End If
            Else
                ' When the ticket is no longer found, the fields and TicketNo are cleared, so a
                ' later update matches no row.
                TicketNo = ""
                txtMessage.Text = ""
                txtMobileNo.Text = ""
                txtSolution.Text = ""
                FileName = ""
            End If
        End If

    End Sub

    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        ' Assigns the ticket to the logged-in user and marks it Accepted, then opens Panel04 for
        ' the solution. The grid is not reloaded, so the row stays listed until a filter is
        ' clicked.
        getSQLResultWithSQL("Update tblTicketCreate set SupportId='" & SqlText(txtValradorId.Text) & "', Status='Accepted' where TicketNo='" & SqlText(TicketNo) & "'", False)
        Panel04.Visible = True
    End Sub

    Private Sub lblFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFile.Click
        ' Opens the attachment with the system's default handler, by appending the stored FileName
        ' to a fixed web address.
        Process.Start("https://tickets.example/TicketCreate/" & FileName)
    End Sub

    Private Sub cmdSolved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSolved.Click
        ' Saves the solution text and marks the ticket Solved, then reloads the grid under the
        ' current filter.
        getSQLResultWithSQL("Update tblTicketCreate set Solution='" & SqlText(txtSolution.Text) & "', Status='Solved' where TicketNo='" & SqlText(TicketNo) & "'", False)
        fillgrid()
    End Sub

    Private Sub txtValradorId_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValradorId.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPin.Focus()
        End If
    End Sub

    Private Sub txtPin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPin.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the pin box calls the login handler directly, so Enter and the
            ' button run the same checks; the Up key moves focus back to the id box.
            cmdLogin_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtValradorId.Focus()
        End If
    End Sub

    Private Sub rdoPending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPending.Click
        fillgrid()
    End Sub

    Private Sub rdoAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAccept.Click
        fillgrid()
    End Sub

    Private Sub rdoSolved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSolved.Click
        fillgrid()
    End Sub

    Private Sub rdoClosed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoClosed.Click
        fillgrid()
    End Sub

    Private Sub cmdRejected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRejected.Click
        ' Releases the ticket by clearing SupportId and setting it back to Pending, which puts it
        ' in every user's Pending list again.
        getSQLResultWithSQL("Update tblTicketCreate set SupportId='', Status='Pending' where TicketNo='" & SqlText(TicketNo) & "'", False)
        fillgrid()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdCRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCRM.Click
        ' Opens the CRM form as a child window of MDIForm2.
        frmCRM.MdiParent = MDIForm2
        frmCRM.Show()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The connection is opened first, because Print fills its data adapter from conSoftSQL.
        StartingConnectionSQL()
        Print()
    End Sub
    Private Sub Print()
        Try
            Dim rptd As New CryLedgerSQL
            Dim frmR As New frmReport
            ' Loads all of tblReports, ordered by D1, then T1, then SL, into a table named
            ' QryReports. It binds that table to the report's first table, shows the viewer and
            ' sends the report to the printer.
            strQuery1 = "SELECT * FROM  tblReports order by D1,T1,SL"

            Dim ds2 As DataSet
            ds2 = New DataSet
            Dim Adpt As New SqlClient.SqlDataAdapter(strQuery1, conSoftSQL)
            Adpt.Fill(ds2, "QryReports")
            Adpt.Dispose()
            ds2.Dispose()

            rptd.Database.Tables(0).SetDataSource(ds2)


            frmR.CRV1.ReportSource = rptd
            frmR.CRV1.RefreshReport()
            frmR.Show()
            frmR.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhoto.Click
        PhotoInsert()
    End Sub
    Private Sub PhotoInsert()
        Dim cmd As New SqlCommand()
        cmd.CommandText = strQuery
        cmd.Connection = conSoftSQL
        cmd.Parameters.Add(New SqlParameter("@Logo", SqlDbType.VarBinary, Integer.MaxValue, "Logo"))

        Dim fInfo As New FileInfo("E:\one.jpg")
        Dim numBytes As Long = fInfo.Length
        Dim fStream As New FileStream("E:\one.jpg", FileMode.Open)
        ' Visual Basic array bounds are upper indexes, so sizing with numBytes - 1 gives exactly
        ' numBytes elements; for example, a 1,000-byte file gives data(999), which holds 1,000
        ' bytes.
        Dim data(CInt(numBytes - 1)) As Byte
        fStream.Read(data, 0, CInt(fInfo.Length))
        fStream.Close()

        Dim enc As New System.Text.ASCIIEncoding()
        Dim str As String = enc.GetString(data)
        cmd.Parameters("@Logo").Value = data
        cmd.ExecuteNonQuery()
    End Sub
End Class
