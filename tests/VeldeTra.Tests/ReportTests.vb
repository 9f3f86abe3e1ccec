' Reports: a screen's own print code hands the data it computed to its report, and the report window
' (frmReport.CRV1) shows that data.
Imports CrystalDecisions.Windows.Forms
Imports VeldeTra

Public Class ReportTests
    ''' <summary>
    ''' Searches the whole control tree, children included, and takes the first control of that
    ''' name; a name that matches nothing fails at once on the empty array's index.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub DayWiseSaleSummaryPrintShowsTheDaysItTotalled()
        FreshCompany()
        Dim day = Format(Today, "dd-MMM-yy")
        ' Two cash sales dated today, so the summary's range covers both and they fall into one
        ' day's row.
        getSQLResult("Insert into tblSalesMaster (InvNo,Dated,PayableAmount,LessAmt,DetailsFrom,InvMode) values('1','" & day & "','250','10','Sales','CASH')", False)
        getSQLResult("Insert into tblSalesMaster (InvNo,Dated,PayableAmount,LessAmt,DetailsFrom,InvMode) values('2','" & day & "','150','5','Sales','CASH')", False)

        Dim f As New frmDayWiseSaleSummary
        f.Show()
        Find(Of ComboBox)(f, "cboDetailsFrom").Text = "All"
        Find(Of Button)(f, "cmdGo").PerformClick()
        Find(Of Button)(f, "cmdPrint").PerformClick()

        ' Takes the newest report window, since the print opens a frmReport of its own; the
        ' viewer's tab page named after the table holds a grid bound to the rows handed over.
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Dim rows = CType(CType(Find(Of TabPage)(viewer, "QryReports").Controls(0), DataGridView).DataSource, DataTable).Rows
        ' One row because both sales share today's date: C1 is 10 + 5 of LessAmt and C2 is 250 +
        ' 150 of PayableAmount.
        Assert.Equal(1, rows.Count)
        Assert.Equal(15D, CDec(rows(0)("C1")))
        Assert.Equal(400D, CDec(rows(0)("C2")))
        Assert.Empty(Seen)
        ' Closes every open form, report windows included; ToList copies the list first because
        ' closing a form changes OpenForms.
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
    End Sub

    <Fact>
    Public Sub DayWiseSaleSummaryKeepsThePaiseAndTheDiscountsOfSales3()
        FreshCompany()
        Dim day = Format(Today, "dd-MMM-yy")
        getSQLResult("Insert into tblSalesMaster (InvNo,Dated,PayableAmount,LessAmt,DetailsFrom,InvMode) values('1','" & day & "','250.50','10','Sales','CASH')", False)
        ' The second sale sits only in the Sales-3 table, so the day's total shows that table is
        ' summed as well.
        getSQLResult("Insert into tblSalesMaster3 (InvNo,Dated,PayableAmount,LessAmt) values('2','" & day & "','150.25','5')", False)

        Dim f As New frmDayWiseSaleSummary
        f.Show()
        Find(Of ComboBox)(f, "cboDetailsFrom").Text = "All"
        Find(Of Button)(f, "cmdGo").PerformClick()

        ' Read straight from tblReports after Go, with no print.
        Dim rows = getSQLResultReports("select C1,C2 from tblReports", False).Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal(15D, CDec(rows(0)("C1")))
        ' Paise are kept: 250.50 + 150.25 = 400.75, and the discounts 10 + 5 = 15.
        Assert.Equal(400.75D, CDec(rows(0)("C2")))
        Assert.Empty(Seen)
        f.Close()
    End Sub
End Class
