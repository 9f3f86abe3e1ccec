' Shows a cash book register: the user picks an account group, an account name and a mode, then
' sees the tblCashBook entries between two dates in a grid with debit and credit totals, or sends
' the same selection to a printed report. The Go and Print handlers both rebuild the shared Where
' filter from the three combo boxes before querying. The account-name list reuses Where for its
' own tblAccountMaster filter when it gets focus, so the register filter has to be rebuilt after
' that list loads and before any register query. Picking an account also shows that account's
' address.
Imports System.Data.OleDb
Public Class frmCashBookRegister
    Dim reportdaStudent As OleDbDataAdapter
    '******************************************************************************************** 
    '************************************* Form Events ****************************************** 
    '******************************************************************************************** 

    '******************************************************************************************** 
    '************************** Form Load ******************************************* 
    '******************************************************************************************** 
    Private Sub frmCashBookRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only groups whose Groupp is 'Account' and whose Status is not 'Close' are listed, in SL
        ' order. The category then defaults to Sundry Debtors.
        FillCombo(cboCategory, conSoft, "select Name from tblGroupMaster where Groupp='Account' and Status<>'Close'  order by SL", "Name", "")
        cboCategory.Text = "Sundry Debtors"
        ' Both pickers start at the main form's today date, so the first range covers a single
        ' day.
        DtpDate1.Value = MDIForm2.dtpToday.Text
        dtpDate2.Value = MDIForm2.dtpToday.Text
        lblDebit.Text = ""
        lblCredit.Text = ""
        lblAddress.Text = ""
        cboCategory.Focus()
    End Sub

    '******************************************************************************************** 
    '************************************* Button Events **************************************** 
    '******************************************************************************************** 

    '******************************************************************************************** 
    '************************************* Click Button ******************************** 
    '******************************************************************************************** 
    Private Sub cmdClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' Where starts empty and each non-empty combo adds an "and" clause, with single quotes
        ' doubled so the name stays inside the SQL literal. A blank or "All" category adds no
        ' group clause. For example, category Bank A/c and mode Cash give " and AcGroup='Bank A/c'
        ' and Mode='Cash' ".
        Where = ""
        If cboCategory.Text <> "" And cboCategory.Text <> "All" Then Where = " and AcGroup='" & cboCategory.Text.Replace("'", "''") & "' "
        If cboAcName.Text <> "" Then Where = Where & " and AcName='" & cboAcName.Text.Replace("'", "''") & "' "
        If cboMode.Text <> "" Then Where = Where & " and Mode='" & cboMode.Text.Replace("'", "''") & "' "
        ' Fillgrid reads Where, so it must run after the filter is built here.
        Fillgrid()
    End Sub
    Private Sub Fillgrid()
        Dim arr() As Integer
        Try
            ' Clearing the totals first means a query with no rows, or a failed one, leaves no
            ' stale figures on screen.
            lblDebit.Text = ""
            lblCredit.Text = ""
            ' The dates go in as #...# literals built from the pickers' display text, and both
            ' ends are inclusive. Where comes after the date tests, which is why each of its
            ' clauses begins with "and".
            strQuery = "select EntryNo,Dated ,AcName,Address,Remarks2 as [Narration],Debit,Credit from tblCashBook where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " order by Dated,EntryNo"
            mytable = getSQLResult(strQuery, False)
            If mytable.Rows.Count > 0 Then
                gridPurchase.DataSource = mytable
                ' There are seven widths, one for each selected column in order, from EntryNo to
                ' Credit.
                arr = New Integer() {75, 75, 120, 100, 150, 60, 60}
                SetGridColWidth(mytable, gridPurchase, arr, "Ralridex")
                gridPurchase.ReadOnly = True
                gridPurchase.Visible = True
                gridPurchase.BringToFront()

                '======================================= Sum ==================================================
                mytable = getSQLResult("select Sum(Debit),Sum(Credit) from  tblCashBook where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
                ' Val on the text turns a null sum into 0, so a range with no credit amounts still
                ' shows "0.00".
                lblDebit.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                lblCredit.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Else
                ' With no rows the grid is hidden and the totals stay blank.
                gridPurchase.Visible = False
                MsgBox("No record found.")
            End If
        Catch ex As Exception
            ' Any failure in the queries or the grid setup only raises a message, and the totals
            ' stay cleared.
            MsgBox(ex.Message)
        End Try
    End Sub
    '******************************************************************************************** 
    '************************************* Click Button ******************************** 
    '******************************************************************************************** 
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the string "True". When it matches, the form closes only if
        ' Answer is Yes after MsgExitWindow.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            Else
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The filter is rebuilt exactly as in the Go handler, because the account list may have
        ' replaced Where since then.
        Where = ""
        If cboCategory.Text <> "" And cboCategory.Text <> "All" Then Where = " and AcGroup='" & cboCategory.Text.Replace("'", "''") & "' "
        If cboAcName.Text <> "" Then Where = Where & " and AcName='" & cboAcName.Text.Replace("'", "''") & "' "
        If cboMode.Text <> "" Then Where = Where & " and Mode='" & cboMode.Text.Replace("'", "''") & "' "
        ' The period text is written into FH5 on every tblCompany row (the update has no
        ' condition), so the company rows read by Print carry it.
        getSQLResult("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        Print()
    End Sub

    Private Sub Print()
        Try
            Dim objRpt As New CryCashBookRegister001
            Dim frm As New frmReport

            ' tblCompany and tblCashBook are joined with no join condition, so each cash book row
            ' is paired with every company row. The rows are ordered like the grid.
            strQuery1 = "SELECT * FROM tblCompany, tblCashBook where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " order by Dated,EntryNo"
            strQuery2 = "SELECT * FROM tblCompany"

            Dim ds As New DataSet

            ' Two adapters fill tables named QryCashBook and QryCompany in one DataSet, which then
            ' becomes the report's data.
            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(ds, "QryCashBook")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()

            ds.Dispose()

            objRpt.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = objRpt
            frm.CRV1.RefreshReport()
            ' The viewer is shown first and then sent to the printer.
            frm.Show()

            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '******************************************************************************************** 
    '********************************* Form Functions ******************************** 
    '******************************************************************************************** 
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Opening the list on focus lets the user pick a category straight from the keyboard.
        cboCategory.DroppedDown = True
    End Sub
    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        ' Each listed group name maps to an equal Groupp test. Any other non-empty name gets the
        ' same test with its quotes doubled, and a blank category gives " 1=1 ", which matches
        ' every group.
        If cboCategory.Text = "Sundry Debtors" Then
            Where = " Groupp='Sundry Debtors' "
        ElseIf cboCategory.Text = "Sundry Creditors" Then
            Where = " Groupp='Sundry Creditors' "
        ElseIf cboCategory.Text = "Bank A/c" Then
            Where = " Groupp='Bank A/c' "
        ElseIf cboCategory.Text = "Capital A/c" Then
            Where = " Groupp='Capital A/c' "
        ElseIf cboCategory.Text = "Direct Expenses" Then
            Where = " Groupp='Direct Expenses' "
        ElseIf cboCategory.Text = "Fixed Assets" Then
            Where = " Groupp='Fixed Assets' "
        ElseIf cboCategory.Text = "Indirect Expenses" Then
            Where = " Groupp='Indirect Expenses' "
        ElseIf cboCategory.Text = "Loan A/c" Then
            Where = " Groupp='Loan A/c' "
        ElseIf cboCategory.Text = "Employee" Then
            Where = " Groupp='Employee' "
        ElseIf cboCategory.Text = "Indirect Income" Then
            Where = " Groupp='Indirect Income' "
        ElseIf cboCategory.Text = "Contractor" Then
            Where = " Groupp='Contractor' "
        ElseIf cboCategory.Text = "Duties and Taxes" Then
            Where = " Groupp='Duties and Taxes' "
        ElseIf cboCategory.Text <> "" Then
            Where = " Groupp='" & cboCategory.Text.Replace("'", "''") & "' "
        Else
            Where = " 1=1 "
        End If

        ' "All" drops the group test entirely. When SecurityAlert is "Yes", accounts with Status
        ' 'Hide' are left out as well. For example, category Employee with SecurityAlert "No"
        ' gives " Groupp='Employee'  and DeleteMode='N' and Status<>'Close' ".
        If cboCategory.Text = "All" Then
            If SecurityAlert = "Yes" Then
                Where = "DeleteMode='N' and Status<>'Close' and Status<>'Hide'  "
            Else
                Where = "DeleteMode='N' and Status<>'Close' "
            End If
        Else
            If SecurityAlert = "Yes" Then
                Where = Where & " and DeleteMode='N' and Status<>'Close' and Status<>'Hide'  "
            Else
                Where = Where & " and DeleteMode='N' and Status<>'Close' "
            End If
        End If
        ' Where now holds this account-master filter, which is why the Go and Print handlers
        ' rebuild it before querying the cash book.
        FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where  " & Where & " order by AccountName ", "AccountName", "")
        cboAcName.DroppedDown = True
    End Sub
    Private Sub cboMode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub
    Private Sub cboAcName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcName.SelectedIndexChanged
        ' The address comes from the first matching account row, and is blank when no account
        ' matches.
        mytable = getSQLResult("Select Address1 from tblAccountMaster where AccountName='" & cboAcName.Text.Replace("'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            lblAddress.Text = mytable.Rows(0).Item(0).ToString
        Else
            lblAddress.Text = ""
        End If
    End Sub

End Class
