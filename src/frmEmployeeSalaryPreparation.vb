Imports System.Data.OleDb

''' <summary>
''' Salary Preparation: an employee's (account of group Employee) salary for a period, the days
''' of attendance frmAttendance recorded times the rate per day, plus incentive, saved in
''' tblEmployeeSalary, which CurrentBalance credits to the employee's account.
''' </summary>
Public Class frmEmployeeSalaryPreparation
    ''' <summary>
    ''' One scratch table is reused by every query here, and each call replaces it.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' This is the AccountNo of the chosen employee, set by Calculate. It is empty when the name
    ''' matches no account in group Employee.
    ''' </summary>
    Dim EmployeeId As String

    Private Sub frmEmployeeSalaryPreparation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        FillCombo(Me.cboEmployeeName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Employee' order by  AccountName ", "AccountName", "")
        cboEmployeeName.Text = ""
        dtpTo.Value = MDIForm2.dtpToday.Value
        ' The period runs from the first of today's month to today, so 17 Mar gives 1 Mar to 17
        ' Mar.
        dtpFrom.Value = DateSerial(dtpTo.Value.Year, dtpTo.Value.Month, 1)
        ' A permission flag of "False" disables its button. The grid is filled only when grid
        ' access is allowed.
        If EmployeeSalaryNew = "False" Then cmdSave.Enabled = False
        If EmployeeSalaryDelete = "False" Then cmdDelete.Enabled = False
        If EmployeeSalaryGrid = "False" Then cmdGrid.Enabled = False Else fillgrid()
    End Sub

    ''' <summary>
    ''' One positional ? parameter is added per value, in order, and Nothing is sent as an empty
    ''' string.
    ''' </summary>
    Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using da As New OleDbDataAdapter(sql, conSoft)
            For Each value As Object In values
                da.SelectCommand.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Opens the connection if it is closed, then binds the values in order, with Nothing sent as
    ''' an empty string.
    ''' </summary>
    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Days of attendance in the period, and the total they make at the rate.</summary>
    Private Sub Calculate()
        ' The id is cleared first, so a name that is not found leaves it empty, and cmdSave_Click
        ' refuses to save on that.
        EmployeeId = ""
        mytable = GetTable("Select AccountNo from tblAccountMaster where AccountName=? and Groupp='Employee'", cboEmployeeName.Text)
        If mytable.Rows.Count > 0 Then EmployeeId = mytable.Rows(0).Item(0).ToString
        ' Sum without GROUP BY returns one row even when nothing matches. Its Null becomes 0
        ' through Val, so Rows(0) exists here.
        mytable = GetTable("Select Sum(Days) from tblEmployeeAttendance where EmployeeId=? and Groupp='Attendance' and Dated>=? and Dated<=?", EmployeeId, dtpFrom.Value.Date, dtpTo.Value.Date)
        txtDays.Text = Val(mytable.Rows(0).Item(0).ToString)
        ' For example, 26 days at 350 plus an incentive of 500 gives 9600.00. Val makes an empty
        ' rate or incentive count as 0.
        txtTotal.Text = Format(CDec(Val(txtDays.Text) * Val(txtRate.Text) + Val(txtIncentive.Text)), "0.00")
    End Sub

    Private Sub Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployeeName.SelectedIndexChanged, dtpFrom.ValueChanged, dtpTo.ValueChanged, txtRate.TextChanged, txtIncentive.TextChanged
        ' The figures are recalculated on any of these five changes, but only once a name has been
        ' chosen.
        If cboEmployeeName.Text <> "" Then Calculate()
    End Sub

    Private Sub fillgrid()
        Try
            ' Newest salaries come first. The left join keeps salaries whose account is gone, with
            ' a blank name. cmdDelete_Click relies on Dated being column 0 and EmployeeId column
            ' 1.
            mytable = getSQLResult("Select S.Dated,S.EmployeeId,A.AccountName,S.Total from tblEmployeeSalary S left join tblAccountMaster A on S.EmployeeId=A.AccountNo order by S.Dated Desc", False)
            gridView.DataSource = mytable
            Dim a() As Integer = {100, 100, 250, 100}
            SetGridColWidth(mytable, gridView, a, "tblEmployeeSalary")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If cboEmployeeName.Text = "" Then
            MsgBox("Please select Employee Name.")
            cboEmployeeName.Focus()
            Exit Sub
        End If
        ' Calculate runs again so that the saved total uses the attendance as it stands now.
        Calculate()
        If EmployeeId = "" Then
            MsgBox("Please select Employee Name.")
            cboEmployeeName.Focus()
            Exit Sub
        End If
        ' A total of 0 blocks saving. An incentive alone is enough to make the total nonzero.
        If Val(txtTotal.Text) = 0 Then
            MsgBox("Please enter Rate per Day.")
            txtRate.Focus()
            Exit Sub
        End If
        Try
            ' One salary per employee for the period's last day.
            mytable = GetTable("Select Count(EmployeeId) from tblEmployeeSalary where EmployeeId=? and Dated=?", EmployeeId, dtpTo.Value.Date)
            If Val(mytable.Rows(0).Item(0).ToString) > 0 Then
                MsgBox("Salary already prepared for this date.")
                Exit Sub
            End If
            ' The salary is dated on the period's last day, which is also the date the duplicate
            ' check used.
            ExecuteWithParameters("Insert into tblEmployeeSalary(Dated,EmployeeId,Total) values(?,?,?)", dtpTo.Value.Date, EmployeeId, CDbl(txtTotal.Text))
            lblMsg.Text = "Save Successfully."
            ' The grid is refreshed only when grid access is allowed.
            If EmployeeSalaryGrid <> "False" Then fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing happens when the grid is empty. When DeleteAlert is "True", a confirmation is
        ' asked first.
        If gridView.VisibleRowCount = 0 Then Exit Sub
        If DeleteAlert = "True" Then
            If MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        Try
            i = gridView.CurrentRowIndex
            ' The salary is found by the date in column 0 and the employee in column 1 of the
            ' current grid row. cmdSave_Click keeps that pair unique.
            ExecuteWithParameters("Delete from tblEmployeeSalary where EmployeeId=? and Dated=?", gridView.Item(i, 1).ToString, CDate(gridView.Item(i, 0)).Date)
            lblMsg.Text = "Delete successfully."
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        fillgrid()
    End Sub

    ''' <summary>
    ''' When ExitAlert is "True", the form closes only if Answer is Yes after MsgExitWindow.
    ''' Otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
