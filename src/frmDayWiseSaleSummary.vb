''' <summary>
''' Builds a day-by-day sales summary for a chosen date range, shows it in a grid with totals, and
''' prints it. The Go button clears the scratch table tblReports, TotalAmt fills it with one row per
''' day, the grid reads it back sorted by date, and Total sums its columns into the two labels.
''' Queries and results pass through shared variables such as strQuery, mytable and Where, so these
''' steps must run in this order. Print reads tblReports joined with tblCompany, including the
''' period text Go writes to FH5, so Go should run before Print.
''' </summary>
Public Class frmDayWiseSaleSummary
    Dim reportdaStudent As OleDb.OleDbDataAdapter
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            lblProfit.Visible = False
            lblPayble.Visible = False

            ' Clears rows left by an earlier run, so that TotalAmt's inserts are the only rows in
            ' the table.
            getSQLResultReports("Delete from tblReports", False)
            TotalAmt()
            strQuery = "select D1 as [Dated],C1 as [Return], C2 as [Amount] from tblReports order by D1 "
            mytable = getSQLResultReports(strQuery, False)
            gridRegister.DataSource = mytable
            Dim arrcolumnwidth() As Integer = {200, 200, 225}
            SetGridColWidth(mytable, gridRegister, arrcolumnwidth, "Rohan")
            gridRegister.ReadOnly = True

            Total()
            lblProfit.Visible = True
            lblPayble.Visible = True
            ' The period text is stored in tblCompany, which Print reads alongside the report
            ' rows.
            getSQLResultReports("Update tblCompany set FH5='Period from " & DtpDate1.Text & " to " & dtpDate2.Text & "'", False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub TotalAmt()
        Try
            Dim d1 As Date = DtpDate1.Value
            Dim d2 As Date = dtpDate2.Value
            Dim ctr As Integer, KK As Integer
            ' The loop runs from 0 to ctr inclusive, so it covers ctr+1 days: for the 1st to the
            ' 3rd, ctr=2 gives three days.
            ctr = DateDiff(DateInterval.Day, d1, d2)

            ' Starts one day early because each pass adds a day before querying, so the first pass
            ' lands on d1.
            dtp1New.Value = DateAdd(DateInterval.Day, -1, d1)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' Doubling the apostrophes keeps a name containing a quote from breaking the SQL
                ' literal.
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            For KK = 0 To ctr
                dtp1New.Value = DateAdd(DateInterval.Day, +1, dtp1New.Value)
                d1 = dtp1New.Value
                ' The first branch returns one summed row filtered by DetailsFrom. The second
                ' returns each tblSalesMaster3 row without that filter. The loop below adds all of
                ' them. A null sum becomes an empty string, and Val turns that into 0.
                strQuery = "select Sum(LessAmt) from tblSalesMaster where Dated = # " & dtp1New.Text & " # " & Where & "  Union All select LessAmt from tblSalesMaster3 where Dated = # " & dtp1New.Text & " # "
                mytable = getSQLResult(strQuery, False)
                Dim lessTotal As Decimal = 0
                For i = 0 To mytable.Rows.Count - 1
                    lessTotal = lessTotal + CDec(Val(mytable.Rows(i).Item(0).ToString))
                Next
                lblProfit.Text = Format(lessTotal, "0.00")

                strQuery = "select PayableAmount from tblSalesMaster where Dated = # " & dtp1New.Text & " #  " & Where & "   Union All  select PayableAmount from tblSalesMaster3 where Dated = # " & dtp1New.Text & " # "
                mytable = getSQLResult(strQuery, False)
                Dim payTotal As Decimal = 0
                For i = 0 To mytable.Rows.Count - 1
                    payTotal = payTotal + CDec(Val(mytable.Rows(i).Item(0).ToString))
                Next
                lblPayble.Text = Format(payTotal, "0.00")
                lblPayble.Text = Format(CDec(lblPayble.Text), "0.00")

                ' Days where both totals are zero add no row, so the grid lists only days with
                ' figures.
                If Val(lblProfit.Text) = "0.00" And Val(lblPayble.Text) = "0.00" Then
                Else
                    ' The date is stored as the picker's text. C1 holds the less amount, which the
                    ' grid shows as Return.
                    getSQLResultReports("Insert into tblReports(D1,C1,C2) values('" & dtp1New.Text & "','" & lblProfit.Text & "','" & lblPayble.Text & "')", False)
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Total()
        Try
            ' Val turns null sums, such as from an empty table, into 0.
            mytable = getSQLResultReports("select Sum(C1),Sum(C2) from tblReports ", False)
            lblProfit.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            lblPayble.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        ' Opens the list as soon as the combo gains focus.
        cboDetailsFrom.DroppedDown = True
    End Sub

    Private Sub frmDayWiseSaleSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When SecurityAlert is "Yes", groups with status Hide or No are also left out.
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
        End If
        lblPayble.Text = ""
        lblProfit.Text = ""
        DtpDate1.Value = Today()
        dtpDate2.Value = Today()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()
    End Sub

    Private Sub Print()
        Try
            Dim destRpt As New CryDayWiseSalesSummary
            Dim reportds As DataSet
            Dim frm As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by D1"
            strQuery2 = "SELECT * FROM tblCompany"
            reportds = New DataSet

            ' tblCompany is cross-joined with tblReports, so each report row carries the company
            ' header fields.
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(reportds, "QryReports")
            report1.Dispose()

            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(reportds, "QryCompany")
            report2.Dispose()

            reportds.Dispose()
            destRpt.Database.Tables.Item(0).SetDataSource(reportds)
            frm.CRV1.ReportSource = destRpt
            frm.CRV1.RefreshReport()
            frm.Show()
            ' Shows the viewer and sends the report straight to the printer.
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
