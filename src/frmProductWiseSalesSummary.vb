' Builds a per-product sales summary for a chosen date range and shows it in a grid, with totals
' and a printable report. The Go button empties tblReports and walks every product in
' tblProductMaster. For each product it adds up amount and quantity from three sales detail
' tables, then stores the products that sold into tblReports for the grid and totals. The fields
' PName, Amount and SoldQty carry each product's values from FillSales into Total and back. Print
' reads tblCompany together with tblReports, so it shows whatever the last Go run wrote.
Imports System.Data.OleDb
Public Class frmProductWiseSalesSummary
    Dim reportdaStudent As OleDbDataAdapter
    
    Dim mytable1 As DataTable
    Dim PName, Amount, SoldQty As String

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' The table is cleared first so rows from an earlier run do not pile up with the new ones.
        Call getSQLResultReports("Delete from tblReports", False)
        Call FillSales()
        Call FillGrid()
        ' Print reads tblCompany alongside the report rows, so the period text written here goes
        ' out with the printed data.
        Call getSQLResultReports("Update tblCompany set FH5='Period from " & DtpDate1.Text & " to " & dtpDate2.Text & "'", False)
    End Sub
    Private Sub FillGrid()
        Try

            mytable = getSQLResultReports("select T1 as [ProductName],C2 as [Qty], C1 as [Amount] from tblReports order by T1 ", False)
            gridRegister.DataSource = mytable
            ' The widths apply in order to ProductName, Qty and Amount.
            Dim ech() As Integer = {430, 100, 100}

            Call SetGridColWidth(mytable, gridRegister, ech, "Ralridex")
            gridRegister.ReadOnly = True
            Call TotalAmt()
            lblProfit.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FillSales()

        strQuery = "Select ProductName from tblProductMaster "
        mytable1 = getSQLResult(strQuery, False)

        For rowIndex As Integer = 0 To mytable1.Rows.Count - 1
            PName = mytable1.Rows(rowIndex)(0).ToString
            If PName <> "" Then
                Call Total()
                ' Products whose summed quantity is zero are left out; any nonzero total, negative
                ' included, is kept.
                If Val(SoldQty) <> "0" Then
                    ' Apostrophes are doubled so a name like O'Brien stays one SQL text value.
                    strQuery = "Insert into tblReports(T1,C1,C2) values('" & PName.Replace("'", "''") & "','" & Amount & "','" & SoldQty & "')"
                    getSQLResultReports(strQuery, False)
                End If
            End If

        Next

    End Sub
    Private Sub TotalAmt()
        Try
            mytable = getSQLResultReports("select Sum(C1),Sum(C2) from tblReports ", False)

            ' With no report rows the sums come back null, ToString gives "", and Val turns that
            ' into 0, so the labels read 0.00 and 0.
            lblProfit.Text = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
            lblPayble.Text = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Total()
        Try
            Dim safeName As String = PName.Replace("'", "''")
            ' The month-first invariant format fits the # date literals in the query whatever the
            ' machine's culture is, and keeps the time set on each picker.
            Dim d1 As String = DtpDate1.Value.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
            Dim d2 As String = dtpDate2.Value.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
            ' Union All keeps duplicate rows, so every sale line in all three tables is counted.
            strQuery = "select Amount,Qty from tblSalesDetails where Dated >= # " & d1 & " #  and Dated <= # " & d2 & " # and ProductName='" & safeName & "' Union All select Amount,Qty from tblSalesDetails2 where Dated >= # " & d1 & " #  and Dated <= # " & d2 & " # and ProductName='" & safeName & "'  Union All select Amount,Qty from tblSalesDetails3 where Dated >= # " & d1 & " #  and Dated <= # " & d2 & " # and ProductName='" & safeName & "' "
            mytable = getSQLResult(strQuery, False)
            ' The totals are reset for each product so the previous product's sums do not carry
            ' over.
            Amount = "0"
            SoldQty = "0"

            For i = 0 To mytable.Rows.Count - 1

                Amount = Val(Amount) + Val(mytable.Rows(i)("Amount").ToString)
                ' Each pass adds to the running text value, so quantities 2 and 3 give "5".
                SoldQty = Val(SoldQty) + Val(mytable.Rows(i)("Qty").ToString)

            Next

            ' A sum of 12.5 becomes "12.50".
            Amount = Format(CDec(Amount), "0.00")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmProductWiseSalesSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPayble.Text = ""
        lblProfit.Text = ""
        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub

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

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()
    End Sub

    Private Sub Print()
        Try

            Dim formreport2 As New CryProductWiseSalesSummary
            Dim frmcrvreport As New frmReport


            strQuery1 = "SELECT * FROM tblCompany, tblReports order by T1"
            strQuery2 = "SELECT * FROM tblCompany"

            Dim ds As DataSet
            ds = New DataSet

            ' The two tables are named QryReports and QryCompany in the DataSet.
            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(ds, "QryReports")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()

            ds.Dispose()
            formreport2.Database.Tables(0).SetDataSource(ds)

            frmcrvreport.CRV1.ReportSource = formreport2
            frmcrvreport.CRV1.RefreshReport()

            frmcrvreport.Show()

            ' The viewer is shown and refreshed before the print call runs.
            frmcrvreport.CRV1.PrintReport()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
