''' <summary>
''' SMS Panel: one message to the chosen accounts of a group (their mobile, ContactNo1) and to
''' other numbers, through the gateway account kept for it in the SMS Master (page "SMS Panel");
''' Balance asks the gateway for the credits left (BalanceCheck).
''' </summary>
Public Class frmSMSPanel
    ''' <summary>
    ''' Sends one SMS text to numbers taken from chosen accounts and typed entries, and shows the
    ''' gateway balance. Go loads accounts that have a ContactNo1, filtered by group when one is
    ''' chosen, into Accounts and into the checked list in the same row order. Send relies on that
    ''' shared order to map each checked index back to its row. It then sets the shared SMS
    ''' variables and calls SMSAuthetication before sending to each number in turn.
    ''' </summary>
    Dim Accounts As DataTable

    Private Sub frmSMSPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        lblBalance.Text = ""
        FillCombo(cboGroup, conSoft, "select distinct Groupp from tblAccountMaster where Groupp<>'' order by Groupp", "Groupp", "")
        cboGroup.Text = ""
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            If cboGroup.Text = "" Then
                Accounts = getSQLResult("Select AccountName,ContactNo1 from tblAccountMaster where ContactNo1<>'' order by AccountName", False)
            Else
                Accounts = New DataTable
                ' OleDb matches ? placeholders by position, so the parameter name "Groupp" has no
                ' effect and only the order of parameters counts.
                Dim da As New OleDb.OleDbDataAdapter("Select AccountName,ContactNo1 from tblAccountMaster where ContactNo1<>'' and Groupp=? order by AccountName", conSoft)
                da.SelectCommand.Parameters.AddWithValue("Groupp", cboGroup.Text)
                da.Fill(Accounts)
                da.Dispose()
            End If
            lstAccount.Items.Clear()
            For Each row As DataRow In Accounts.Rows
                ' New items take chkAll's current state, so a ticked box pre-selects every loaded
                ' account.
                lstAccount.Items.Add(row.Item(0).ToString & " - " & row.Item(1).ToString, chkAll.Checked)
            Next
            lblMsg.Text = "Total : " & Accounts.Rows.Count
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        For i As Integer = 0 To lstAccount.Items.Count - 1
            lstAccount.SetItemChecked(i, chkAll.Checked)
        Next
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Dim Numbers As New List(Of String)
        If txtMessage.Text = "" Then
            MsgBox("Please enter Message.")
            txtMessage.Focus()
            Exit Sub
        End If
        For Each Index As Integer In lstAccount.CheckedIndices
            ' Column 1 is ContactNo1. The list index equals the row index because both were filled
            ' in the same order.
            Numbers.Add(Accounts.Rows(Index).Item(1).ToString)
        Next
        ' Typed numbers are comma-separated and blanks are skipped, so "98, ,97" gives two
        ' numbers. Duplicates are kept, so a number that is both checked and typed is sent twice.
        For Each No As String In txtMobileNo.Text.Split(","c)
            If No.Trim <> "" Then Numbers.Add(No.Trim)
        Next
        If Numbers.Count = 0 Then
            MsgBox("Please select Account or enter Mobile No.")
            Exit Sub
        End If
        Try
            ' The page name is set before authentication runs.
            SMSPages = "SMS Panel"
            SMSAuthetication()
            SMSMessage = txtMessage.Text
            Dim Sent As Integer = 0
            For Each No As String In Numbers
                SMSMobileNo = No
                SendSMSToMobile()
                ' An exception ends the loop, so the label is not updated.
                Sent = Sent + 1
            Next
            lblMsg.Text = "SMS sent : " & Sent
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBalance.Click
        Try
            BalanceCheck()
            lblBalance.Text = "Balance : " & Var1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Any ExitAlert text other than exactly "True" closes the form without asking.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

End Class
