''' <summary>
''' Builds an account-wise debit, credit and balance summary for one account group over a date
''' range. cmdGo_Click empties tblReports and then goes through each account in the chosen group.
''' For each one it adds up the amounts dated within the range from the dues, cash book, salary and
''' labor tables. It writes each account whose balance is not zero back into tblReports, and
''' Fillgrid shows that table in the grid. Print reads tblReports as the last Go left it, so Go has
''' to run before Print to show the current selection.
''' </summary>
Public Class frmAcWiseSalesSummary1
    ''' <summary>
    ''' xx holds the first character of the balance and yy holds its Dr or Cr suffix while
    ''' cmdGo_Click formats each row.
    ''' </summary>
    Dim xx, yy As String
    Private Sub frmAcWiseSalesSummary1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = MDIForm2.dtpFYear1.Value
        dtpTo.Value = MDIForm2.dtpToday.Text
        FillCombo(cboCategory, conSoft, "select Name from tblGroupMaster where Groupp='Account' and Status='Show' order by SL", "Name", "")
        cboCategory.Text = "Sundry Debtors"
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        ' The table is cleared before the category check, so pressing Go with no category still
        ' leaves tblReports empty.
        getSQLResultReports("Delete from tblReports", False)
        If cboCategory.Text = "" Then
            MsgBox("Please select Category")
            cboCategory.Focus()
            Exit Sub
        End If

        strQuery = "Select AccountNo,AccountName,Address1 from tblAccountMaster where Groupp='" & Replace(cboCategory.Text, "'", "''") & "'  order by AccountNo "
        mytable = getSQLResult(strQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            AccountNo = mytable.Rows(i).Item(0).ToString
            Var5 = mytable.Rows(i).Item(1).ToString & "," & mytable.Rows(i).Item(2).ToString
            ' ********* Voucher
            mytable1 = getSQLResult("Select Sum(Debit),Sum(Credit) from tblDuesMaster where AccountNo='" & Replace(AccountNo, "'", "''") & "'   and  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# ", False)
            Var1 = Format(Val(mytable1.Rows(0).Item(0).ToString), "0.00")
            Var2 = Format(Val(mytable1.Rows(0).Item(1).ToString), "0.00")
            ' ********* Cash Book
            mytable1 = getSQLResult("Select Sum(Debit),Sum(Credit),Sum(Disc) from tblCashBook where AcNo='" & Replace(AccountNo, "'", "''") & "'   and  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# ", False)
            ' The string from Format is converted back to a number when it is added, so 100 +
            ' "25.50" gives 125.5.
            Var1 = Val(Var1) + Format(Val(mytable1.Rows(0).Item(0).ToString), "0.00")
            Var2 = Val(Var2) + Format(Val(mytable1.Rows(0).Item(1).ToString), "0.00")
            Var3 = Format(Val(mytable1.Rows(0).Item(2).ToString), "0.00")

            ' *** Employee Salary
            mytable1 = getSQLResult("Select Sum(Total) from tblEmployeeSalary where EmployeeId='" & Replace(AccountNo, "'", "''") & "'   and  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# ", False)
            Var1 = Val(Var1) + Format(Val(mytable1.Rows(0).Item(0).ToString), "0.00")
            ' *** Labor Details
            mytable1 = getSQLResult("Select Sum(Amount) from tblLabor where AccountNo='" & Replace(AccountNo, "'", "''") & "'   and  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# ", False)
            Var1 = Val(Var1) + Format(Val(mytable1.Rows(0).Item(0).ToString), "0.00")

            ' The cash book discount in Var3 counts as credit for Sundry Debtors and as debit for
            ' every other group.
            If cboCategory.Text = "Sundry Debtors" Then
                Var2 = Val(Var2) + Val(Var3)
            Else
                Var1 = Val(Var1) + Val(Var3)
            End If

            ' The balance is debit minus credit, so Var1=100 and Var2=250 give -150, which becomes
            ' "150 Cr".
            Var3 = Val(Var1) - Val(Var2)
            xx = Mid(Var3, 1, 1)
            If xx = "-" Then
                Var3 = Mid(Var3, 2, Var3.Length)
                yy = "Cr"
            Else
                yy = "Dr"
            End If
            Var3 = Var3 & " " & yy
            ' A zero difference turns into the text "0", which becomes "0 Dr", so accounts with no
            ' net balance are left out of the report.
            If Var3 <> "0 Dr" Then
                strQuery = "Insert into tblReports(T1, C1,C2,T2) values('" & Replace(Var5, "'", "''") & "','" & Var1 & "','" & Var2 & "','" & Var3 & "')"
                getSQLResultReports(strQuery, False)
            End If
        Next
        Fillgrid()
        ' The firm details and the period text are stored in tblCompany so that the printed report
        ' can show them as its heading.
        getSQLResultReports("Update tblCompany set FirmName='" & Replace(FirmName, "'", "''") & "',FAddress1='" & Replace(FAddress1, "'", "''") & "',FH5='Period from " & dtpFrom.Text & " to " & dtpTo.Text & "'", False)
    End Sub

    Private Sub Fillgrid()
        Try
            mytable = getSQLResultReports("Select T1 as [AccountName],C1 as [Debit],C2 as [Credit], T2 as [Balance] from tblReports order by T1", False)
            GridLegder.DataSource = mytable
            ' The widths apply in order to AccountName, Debit, Credit and Balance.
            Dim ColumnWidth() As Integer = {300, 120, 120, 120}
            Call SetGridColWidth(mytable, GridLegder, ColumnWidth, "Ravi")
            GridLegder.ReadOnly = True
            GridLegder.Visible = True
            GridLegder.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Total()
        Try
            ' Where is the shared filter that cmdPrint_Click sets before calling Print.
            strQuery = "select Sum(CDR),Sum(CCR) from tblAccountMaster " & Where & " "
            mytable = getSQLResult(strQuery, False)
            lblDr.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            lblCr.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            lblDr.Visible = True
            lblCr.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If cboCategory.Text = "" Then
            MsgBox("Please select Category")
            cboCategory.Focus()
            Exit Sub
        End If
        ' Only the shared Where filter is set here; Print itself reads tblReports without using
        ' it.
        Where = "where Dues='Y' and Groupp='" & Replace(cboCategory.Text, "'", "''") & "' "
        Print()
    End Sub
    Private Sub Print()
        Try
            Dim rptDoc As New CryAcWiseSalesSummary001
            Dim dataSet As Data.DataSet
            Dim report As New frmReport
            ' The join has no condition, so every report row comes out paired with the tblCompany
            ' fields as well.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by T1"
            strQuery2 = "SELECT * FROM tblCompany"
            dataSet = New Data.DataSet()
            report1 = New Data.OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(dataSet, "QryReports")
            report1.Dispose()
            report2 = New Data.OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(dataSet, "QryCompany")
            report2.Dispose()
            dataSet.Dispose()
            ' The whole dataset, holding both QryReports and QryCompany, is given to the report's
            ' first table.
            rptDoc.Database.Tables(0).SetDataSource(dataSet)
            report.CRV1.ReportSource = rptDoc
            report.CRV1.RefreshReport()
            report.Show()
            report.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' MsgExitWindow sets Answer, and the form only closes on a Yes when exit alerts are
        ' switched on.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Opening the list whenever the box gets focus lets the user pick a category straight
        ' away.
        cboCategory.DroppedDown = True
    End Sub

End Class
