''' <summary>
''' A ledger-balance summary screen that lists the accounts of one chosen account group with their
''' debit and credit balances and can print them. Go and Print each build the same filter in the
''' shared Where variable from the category, the all-accounts box and the optional station. Go can
''' first recalculate balances up to the chosen date through UpdateAccount, and then fills the grid
''' and the totals from Where. Print also writes a report heading into tblCompany and then hands the
''' account and company rows to the report viewer, which prints them.
''' </summary>
Public Class frmAcWiseSummary1

    Private Sub frmAcWiseSummary1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DtpDate1.Value = MDIForm2.dtpToday.Text
        ' Only groups of type Account whose Status is Show are offered, in SL order, and Sundry
        ' Debtors is preselected.
        FillCombo(cboCategory, conSoft, "select Name from tblGroupMaster where Groupp='Account' and Status='Show' order by SL", "Name", "")
        cboCategory.Text = "Sundry Debtors"
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If cboCategory.Text = "" Then
            MsgBox("Please select Category")
            cboCategory.Focus()
            Exit Sub
        End If
        If chkUpdate.Checked = True Then
            ' The date limit goes through the shared AcSummaryWhere and is cleared straight after
            ' UpdateAccount, so it applies to this recalculation only.
            AcSummaryWhere = " and Dated <= # " & DtpDate1.Text & "#"
            UpdateAccount()
            AcSummaryWhere = ""
        End If
        ' Unless all accounts are wanted, only rows with Dues='Y' are kept.
        If chkAllAccount.Checked = True Then
            ' Single quotes are doubled for the SQL literal, so a name like O'Neil becomes
            ' O''Neil.
            Where = "where Groupp='" & Replace(cboCategory.Text, "'", "''") & "' "
        Else
            Where = "where Dues='Y'and Groupp='" & Replace(cboCategory.Text, "'", "''") & "' "
        End If

        ' An empty station leaves the filter on category alone.
        If cboStationName.Text <> "" Then
            Where = Where & " and Station='" & Replace(cboStationName.Text, "'", "''") & "' "
        End If

        ' Fillgrid and Total both read Where, so it must be built before they run.
        Fillgrid()
        Total()

    End Sub
    Private Sub Fillgrid()
        Try
            mytable = getSQLResult("Select AccountName,Address1 as [Address], CDR as [Debit],CCR as [Credit] from tblAccountMaster " & Where & "order by AccountName", False)
            GridLegder.DataSource = mytable
            SetGridColWidth(mytable, GridLegder, New Integer() {280, 200, 120, 120}, "Amit")
            GridLegder.ReadOnly = True
            GridLegder.Visible = True
            GridLegder.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Total()

        Try
            strQuery = "select Sum(CDR),Sum(CCR) from tblAccountMaster " & Where & " "
            mytable = getSQLResult(strQuery, False)

            ' When no account matches, Sum returns null, ToString gives an empty string and Val
            ' turns it into 0, so the label shows 0.00.
            lblDr.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

            lblCr.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")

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
        If chkAllAccount.Checked = True Then
            Where = "where Groupp='" & Replace(cboCategory.Text, "'", "''") & "' "
        Else
            Where = "where Dues='Y'and Groupp='" & Replace(cboCategory.Text, "'", "''") & "' "
        End If

        If cboStationName.Text <> "" Then
            Where = Where & " and Station='" & Replace(cboStationName.Text, "'", "''") & "' "
        End If

        ' Writes the text "category - FYear" into FH5 on every tblCompany row, so the report
        ' heading can read it through SELECT *.
        getSQLResult("Update tblCompany set FH5='" & Replace(cboCategory.Text, "'", "''") & " - " & FYear & "'", False)
        Print()
    End Sub
    Private Sub Print()
        Try
            Dim cry As New CryAcWiseSummary001
            Dim ds As DataSet
            Dim frm As New frmReport

            ' With no join condition, each account row is paired with each company row, so the
            ' company columns appear on every account line.
            strQuery1 = "SELECT * FROM tblCompany, tblAccountMaster " & Where & " order by AccountName "


            strQuery2 = "SELECT * FROM tblCompany"

            ds = New DataSet

            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(ds, "QryAccountMaster")
            report1.Dispose()

            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()

            ds.Dispose()
            ' Both filled tables sit in one DataSet that is given to the first table of the
            ' report.
            cry.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = cry
            frm.CRV1.RefreshReport()
            frm.Show()


            ' The viewer is shown first and then sent straight to the printer.
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When exit alerts are on, the form closes only if the shared Answer from the confirmation
        ' is Yes.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub cboStationName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStationName.GotFocus
        'Station
        FillCombo(cboStationName, conSoft, "select Name from tblGeneralMaster where Groupp='Station' order by Name ", "Name", "")
        ' The station list is reloaded from tblGeneralMaster each time the box gains focus, then
        ' opened.
        cboStationName.DroppedDown = True

    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        'Account
        cboCategory.DroppedDown = True

    End Sub

End Class
