' Lists book circulation records whose Dated falls between two picked dates, filtered by the
' Received flag, and can print them as a report. A radio choice sets the shared `where` clause. Go
' then builds the grid query and a count query from the same dates and filter. Print reuses that
' clause to fill a DataSet of company and circulation rows for the report viewer.
Imports System.Data.OleDb
Public Class frmBookCirculationR
    Dim rowcounter As Integer
    Dim var As String
    Private dbSqlCommand As OleDb.OleDbCommand
    Private flagInsert As Boolean = False
    Private FullPaid As String
    Private DuplicateValue As Decimal
    Private Id, GroupId As String
    Private nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Filter appended after the date range in every query. It starts as the pending-only clause,
    ''' matching the radio button checked on load, and the three radio handlers replace it.
    ''' </summary>
    Dim where As String = " and Received ='N' "
    Private reportdaStudent As System.Data.OleDb.OleDbDataAdapter

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CountItem()
        Try
            ' Dates are wrapped in # marks, the date-literal delimiter of Access SQL over OleDb.
            ' The single count comes back in cell (0, 0) of the one result row.
            strQuery = "select count(*) FROM tblBookCirculation where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & where & "  "
            mytable = getSQLResult(strQuery, False)
            Items.Text = mytable.Rows(0).Item(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Fillgrid()
        Try
            strQuery = "select IssueNo,Dated,DueDate,UserNo,Name,AccessionNo,Tittle,Author, Category FROM tblBookCirculation where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & where & "   order by IssueNo"
            mytable = getSQLResult(strQuery, False)
            gridRegister.DataSource = mytable
            ' Nine widths, one per selected column and in the same order as the SELECT list; Name
            ' and Tittle get the widest at 200.
            Dim colwidth() As Integer = {80, 80, 80, 80, 200, 80, 200, 100, 100}
            SetGridColWidth(mytable, gridRegister, colwidth, "Ravi")
            gridRegister.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmBookCirculationR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Items.Text = ""
        ' Checking Pending here can raise its CheckedChanged, which sets the filter to rows with
        ' Received = 'N'.
        rdoPending.Checked = True
        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub
    Private Sub cmdSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        ' The grid and the count read the same dates and filter, so the Items total matches the
        ' rows shown.
        Fillgrid()
        CountItem()

    End Sub

    Private Sub rdoIssue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoIssue.CheckedChanged
        ' An empty filter keeps every issue in the date range, whatever its Received flag.
        where = ""
    End Sub

    Private Sub rdoReceived_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoReceived.CheckedChanged
        where = " and Received = 'Y'"
    End Sub

    Private Sub rdoPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPending.CheckedChanged
        where = " and Received = 'N'"
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub
    Private Sub Print()
        Dim dsReport As DataSet
        Dim reportdaDet As System.Data.OleDb.OleDbDataAdapter

        Try
            Dim RptCustDus As New CryCirculation

            Dim Frm As New frmReport
            strQuery = "SELECT * FROM tblCompany"
            ' With no join condition, each company row is paired with each matching circulation
            ' row, so company details sit beside every issue.
            strQuery1 = "SELECT * fROM tblCompany, tblBookCirculation  where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & where & "   order by IssueNo"
            dsReport = New DataSet
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            ' Both result sets go into one DataSet, under the table names QryCompany and QryIssue.
            reportdaStudent.Fill(dsReport, "QryCompany")
            reportdaStudent.Dispose()

            reportdaDet = New OleDbDataAdapter(strQuery1, conSoft)
            reportdaDet.Fill(dsReport, "QryIssue")
            reportdaDet.Dispose()


            dsReport.Dispose()
            RptCustDus.Database.Tables(0).SetDataSource(dsReport)

            Frm.CRV1.ReportSource = RptCustDus
            Frm.CRV1.RefreshReport()
            Frm.Show()
            ' The viewer is shown first, then printing is requested at once from the same bound
            ' report.
            Frm.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
