Imports System.Data.OleDb

''' <summary>
''' Builds a day-by-day tax summary for a date range. It rebuilds the scratch table tblReports with
''' one row per day, stamps the period on tblCompany, and hands both tables to a report that is
''' shown and printed.
''' </summary>
Public Class frmGSTSummaryDayWise
    Inherits System.Windows.Forms.Form
    Dim reportdaStudent As OleDbDataAdapter

    ''' <summary>
    ''' The order of steps matters. Print reads whatever tblReports and tblCompany hold at that
    ''' moment, so the table must be cleared and refilled, and the period written, before Print
    ''' runs.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            lblProfit.Visible = False
            lblPayble.Visible = False
            ' TotalAmt only inserts rows, so without this delete the previous run's days would
            ' stay in the report next to the new ones.
            getSQLResultReports("Delete from tblReports", False)
            TotalAmt()
            ' There is no WHERE clause, so every tblCompany row gets this firm name, address and
            ' period text. Single quotes are doubled so names containing an apostrophe stay valid
            ' SQL literals.
            getSQLResultReports("Update tblCompany set FirmName='" & Replace(FirmName, "'", "''") & "',FAddress1='" & Replace(FAddress1, "'", "''") & "',FH5='Period from " & DtpDate1.Text & " to " & dtpDate2.Text & "'", False)
            Print()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one tblReports row for each day in the range, with seven totals summed across
    ''' tblSalesDetails, tblSalesDetails2 and tblSalesDetails3. Any exception goes back to
    ''' cmdGo_Click, which shows it.
    ''' </summary>
    Private Sub TotalAmt()
        Dim Val1, Val2 As Date
        Dim Val7 As Integer
        Dim ks As Integer
        Try
            Val1 = DtpDate1.Value
            Val2 = dtpDate2.Value

            ' The loop runs from 0 To Val7, so the range is inclusive. For example, the 1st to the
            ' 3rd gives DateDiff 2 and three passes. If dtpDate2 is before DtpDate1, Val7 is
            ' negative, the loop never runs and no rows are inserted.
            Val7 = DateDiff(DateInterval.Day, Val1, Val2)
            ' Starts one day early because the loop adds a day before each query, so the first
            ' pass lands on DtpDate1. Setting Value below the picker's MinDate throws, and the
            ' message shows through cmdGo_Click's Catch.
            dtp1New.Value = DateAdd(DateInterval.Day, -1, Val1)
            ' The same filter is appended to every query below. "All" adds no condition; any other
            ' text restricts the rows to that DetailsFrom value, with quotes doubled.
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            For i = 0 To Val7
                dtp1New.Value = DateAdd(DateInterval.Day, 1, dtp1New.Value)
                Val1 = dtp1New.Value

                ' The date literal is whatever dtp1New displays, so the picker's display format
                ' must be a date the database can read.
                mytable = getSQLResult("Select Sum(Amount) from tblSalesDetails where Dated = # " & dtp1New.Text & " #  and VAT='0.00'" & Where, False)
                ' A sum over no rows returns Null. DBNull.ToString gives an empty string and Val
                ' of that is 0, so a day with no sales records 0 rather than failing.
                Var1 = Val(mytable.Rows(0).Item(0).ToString)

                ' VAT is compared as exact text. A rate stored in any other spelling, such as '0'
                ' instead of '0.00', falls outside every bucket here.
                mytable = getSQLResult("Select Sum(Amount) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " #  and VAT='0.00'" & Where, False)
                Var1 = Val(Var1) + Val(mytable.Rows(0).Item(0).ToString)

                mytable = getSQLResult("Select Sum(Amount) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " #  and VAT='0.00'" & Where, False)
                Var1 = Val(Var1) + Val(mytable.Rows(0).Item(0).ToString)

                ' Var2 through Var6 repeat the same three-table sum of VatOn, one per rate: 3, 5,
                ' 12, 18 and 28. They go into C2 to C6.
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails where Dated = # " & dtp1New.Text & " #  and VAT='3.00'" & Where, False)
                Var2 = Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " #  and VAT='3.00'" & Where, False)
                Var2 = Val(Var2) + Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " #  and VAT='3.00'" & Where, False)
                Var2 = Val(Var2) + Val(mytable.Rows(0).Item(0).ToString)

                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails where Dated = # " & dtp1New.Text & " #  and VAT='5.00'" & Where, False)
                Var3 = Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " #  and VAT='5.00'" & Where, False)
                Var3 = Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " #  and VAT='5.00'" & Where, False)
                Var3 = Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)

                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails where Dated = # " & dtp1New.Text & " #  and VAT='12.00'" & Where, False)
                Var4 = Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " #  and VAT='12.00'" & Where, False)
                Var4 = Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " #  and VAT='12.00'" & Where, False)
                Var4 = Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)

                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails where Dated = # " & dtp1New.Text & " #  and VAT='18.00'" & Where, False)
                Var5 = Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " #  and VAT='18.00'" & Where, False)
                Var5 = Val(Var5) + Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " #  and VAT='18.00'" & Where, False)
                Var5 = Val(Var5) + Val(mytable.Rows(0).Item(0).ToString)

                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails where Dated = # " & dtp1New.Text & " #  and VAT='28.00'" & Where, False)
                Var6 = Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " #  and VAT='28.00'" & Where, False)
                Var6 = Val(Var6) + Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatOn) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " #  and VAT='28.00'" & Where, False)
                Var6 = Val(Var6) + Val(mytable.Rows(0).Item(0).ToString)

                ' Var7 has no rate condition, so it totals VatValue across all rates, including
                ' rates outside the five buckets.
                mytable = getSQLResult("Select Sum(VatValue) from tblSalesDetails where Dated = # " & dtp1New.Text & " # " & Where, False)
                Var7 = Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatValue) from tblSalesDetails2 where Dated = # " & dtp1New.Text & " # " & Where, False)
                Var7 = Val(Var7) + Val(mytable.Rows(0).Item(0).ToString)
                mytable = getSQLResult("Select Sum(VatValue) from tblSalesDetails3 where Dated = # " & dtp1New.Text & " # " & Where, False)
                Var7 = Val(Var7) + Val(mytable.Rows(0).Item(0).ToString)


                ' Each total is stored as two-decimal text. For example, 1234.5 becomes "1234.50"
                ' and an empty day becomes "0.00".
                Var1 = Format(CDec(Val(Var1)), "0.00")
                Var2 = Format(CDec(Val(Var2)), "0.00")
                Var3 = Format(CDec(Val(Var3)), "0.00")
                Var4 = Format(CDec(Val(Var4)), "0.00")
                Var5 = Format(CDec(Val(Var5)), "0.00")
                Var6 = Format(CDec(Val(Var6)), "0.00")
                Var7 = Format(CDec(Val(Var7)), "0.00")

                ' D1 holds the picker's text for the day, and C1 to C7 hold the seven totals in
                ' the order computed above.
                getSQLResultReports("Insert into tblReports(D1,C1,C2,C3,C4,C5,C6,C7) values('" & dtp1New.Text & "','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "','" & Var6 & "','" & Var7 & "')", False)
            Next

        Catch ex As Exception
            ' The exception is rethrown with its stack intact. Rows already inserted for earlier
            ' days remain in tblReports, and the days after the failing one are not inserted.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Adds up the C1 column (zero-rate amounts) into lblProfit and the C2 column (3% VatOn) into
    ''' lblPayble across all rows now in tblReports.
    ''' </summary>
    Private Sub Total()
        Try
            mytable = getSQLResultReports("select Sum(C1),Sum(C2) from tblReports ", False)
            lblProfit.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            lblPayble.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub

    Private Sub frmGSTSummaryDayWise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SecurityAlert = "Yes" Then
            ' When SecurityAlert is "Yes", groups whose status is Hide or No are also left out of
            ' the list.
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
        End If
        ' This sets the text directly, so "Invoice" becomes the DetailsFrom filter even if the
        ' list has no such item.
        cboDetailsFrom.Text = "Invoice"
        lblPayble.Text = ""
        lblProfit.Text = ""
        DtpDate1.Value = Today
        dtpDate2.Value = Today
        dtp1New.Value = Today
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Reprints whatever tblReports currently holds, without recalculating the totals.
        Print()
    End Sub
    ''' <summary>
    ''' Loads the report tables from the conSoftReports connection into one DataSet, binds it to the
    ''' report, then shows and prints the viewer.
    ''' </summary>
    Private Sub Print()
        Try
            Dim report As New CryGSTSummaryDayWise
            Dim dataset As DataSet
            Dim frmRpt As New frmReport

            ' This is a cross join. Every tblReports row is paired with every tblCompany row, so
            ' with one company row there is exactly one report line per day, carrying the header
            ' fields set in cmdGo_Click.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by D1"
            strQuery2 = "SELECT * FROM tblCompany"
            dataset = New DataSet
            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(dataset, "QryReports")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(dataset, "QryCompany")
            report2.Dispose()
            dataset.Dispose()
            report.Database.Tables(0).SetDataSource(dataset)
            frmRpt.CRV1.ReportSource = report
            frmRpt.CRV1.RefreshReport()
            frmRpt.Show()
            ' The viewer is shown first and then told to print. Print is called from both
            ' cmdGo_Click and cmdPrint_Click.
            frmRpt.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub gridRegister_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles gridRegister.Navigate

    End Sub
End Class
