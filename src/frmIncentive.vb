' Builds a salesman incentive report for the date range chosen in the two pickers, held in
' tblReports of the reports database. Go clears tblReports, then writes one row per sales invoice
' with a net amount and a 2% incentive. It then raises every row to 5% for a salesman whose net
' total exceeds 100000, shows the rows in the grid, and stores the period text in tblCompany.
' Print reads tblCompany and tblReports back into a DataSet for the report viewer, so it shows
' whatever the last Go run left in tblReports.
Imports System.Data.OleDb

Public Class frmIncentive
    Dim strQuery As String
    Dim strQuery1 As String
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim mytable2 As DataTable
    Dim mytable3 As DataTable
    Dim mytable4 As DataTable
    Dim mytable5 As DataTable
    Dim mytable6 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDbDataAdapter
    Dim FullPaid As String
    Dim DuplicateValue, AcGroup, DrAmt, CrAmt, AccountNo, AccountName, InvNo, Dated, DrAmount, CrAmount, NetPaybleAmount As String

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        'Function Call
        getSQLResultReports("delete from tblReports ", False)
        ' The table must be empty first, or rows from an earlier run would be added into each
        ' salesman's total below.
        Call fill()

    End Sub


    Private Sub fill()
        Dim Amount, InvNo, Dated, MfgDate, VehicleNo, EnginNo, BatteryNo, BatteryDetail, CustName, Model, SalesMan, Branch, CustType, ColorType, Insurance, Addition As String
        Dim PaidAmount, LessAmount, OldAmount, InvoiceAmount, VatAmt, IncntAmount, FinalAmt, PayableAmt, TotalSales As String
        Dim TransportiegNetAmount As String
        Dim TransportiegDiscAmount As String
        Dim TransportiegAmount, IncntPercent As String


        Try

            ' Picker text goes between # marks as date literals, and both ends of the range are
            ' inclusive.
            strQuery = "Select InvNo,Dated,SalesMan,A1,A4,PayableAmount,LessAmt,VatAmt,AddAmt from tblSalesMaster where Dated >= # " & dtpDate1.Text & "#   and Dated <= # " & dtpDate2.Text & "#  order by Dated,InvNo"

            mytable = getSQLResult(strQuery, False)
            For i = 0 To mytable.Rows.Count - 1
                InvNo = mytable.Rows(i).Item(0).ToString
                Dated = mytable.Rows(i).Item(1).ToString
                SalesMan = mytable.Rows(i).Item(2).ToString
                CustName = mytable.Rows(i).Item(3).ToString
                Model = mytable.Rows(i).Item(4).ToString
                PayableAmt = mytable.Rows(i).Item(5).ToString
                LessAmount = mytable.Rows(i).Item(6).ToString
                VatAmt = mytable.Rows(i).Item(7).ToString
                OldAmount = mytable.Rows(i).Item(8).ToString

                ' Amount and Addition are not set in this loop, so Val gives 0 and this equals
                ' LessAmt. For example, LessAmt 2000 gives 2000.
                TransportiegAmount = Val(Amount) + Val(Addition) + Val(LessAmount)

                ' PaidAmount is also unset and counts as 0. For example, PayableAmount 100000,
                ' transport 2000 and AddAmt 500 give 101500.
                PayableAmt = Val(Val(PayableAmt) + Val(TransportiegAmount)) - Val(Val(OldAmount) + Val(PaidAmount))

                ' 14% of the adjusted payable, so 101500 gives 14210.00.
                TransportiegDiscAmount = Format(CDec(Val(PayableAmt) * 14 / 100), "0.00")

                ' Payable minus transport minus the 14% part, so 101500 − (2000 + 14210) =
                ' 85290.00.
                FinalAmt = Format(CDec(Val(PayableAmt) - Val(Val(TransportiegAmount) + Val(TransportiegDiscAmount))), "0.00")
                ' Base incentive of 2%, so 85290.00 gives 1705.80.
                IncntPercent = Format(CDec(Val(FinalAmt) * 2 / 100), "0.00")

                ' A negative net amount would give a negative incentive, so it is floored at 0.00.
                If Val(IncntPercent) < 0 Then
                    IncntPercent = "0.00"
                End If

                ' Apostrophes in text fields are doubled to keep the SQL literal intact. The
                ' columns are T1 customer, T2 salesman, T3 invoice, D1 date, C1 net, C2 incentive,
                ' T4 model, C3 payable, C4 14% part and C5 transport.
                strQuery = "Insert into tblReports(T1,T2, T3, D1, C1,C2,T4,C3,C4,C5) values('" & Replace(CustName, "'", "''") & "','" & Replace(SalesMan, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Replace(Dated, "'", "''") & "','" & FinalAmt & "','" & IncntPercent & "','" & Replace(Model, "'", "''") & "','" & PayableAmt & "','" & TransportiegDiscAmount & "','" & TransportiegAmount & "')"
                getSQLResultReports(strQuery, False)

            Next

            mytable = getSQLResult("Select Name from tblGeneralMaster where Groupp='Sales Man'", False)
            For i = 0 To mytable.Rows.Count - 1
                SalesMan = mytable.Rows(i).Item(0).ToString

                mytable2 = getSQLResultReports("Select Sum(C1) from tblReports where T2='" & Replace(SalesMan, "'", "''") & "'", False)
                ' A salesman with no rows sums to Null, which becomes an empty string, and Val
                ' turns that into 0.
                TotalSales = Val(mytable2.Rows(0).Item(0).ToString)

                ' The test is strictly greater, so a total of exactly 100000 stays at 2%.
                If Val(TotalSales) > 100000 Then

                    mytable2 = getSQLResultReports("Select C1,T3 from tblReports where T2='" & Replace(SalesMan, "'", "''") & "'", False)
                    For j = 0 To mytable2.Rows.Count - 1
                        FinalAmt = mytable2.Rows(j).Item(0).ToString
                        InvNo = mytable2.Rows(j).Item(1).ToString
                        ' The 5% rate is applied to each invoice's net amount, so 85290 gives
                        ' 4264.50.
                        IncntPercent = Format(CDec(Val(FinalAmt) * 5 / 100), "0.00")
                        ' A row is matched by both salesman and invoice number.
                        getSQLResultReports("Update tblReports set C2='" & IncntPercent & "' where T2='" & Replace(SalesMan, "'", "''") & "' and T3='" & Replace(InvNo, "'", "''") & "'", False)

                    Next
                End If


            Next

            ' Column aliases give the grid readable headers.
            strQuery = "Select D1 as [Dated],T3 as [InvNo],T1 as [Customer],T4 as [Model],C1 as [FinalAmt],c2 as [Incentice] from tblReports where  D1 >= # " & dtpDate1.Text & "# and D1 <= # " & dtpDate2.Text & "# order by D1,T3 "

            Dim mytable7 As Object = New DataTable()
            mytable7 = getSQLResultReports(strQuery, False)
            gridLedger.DataSource = mytable7

            Dim ColWidth() As Integer = {80, 80, 200, 90, 90, 90, 20}
            SetGridColWidth(mytable7, gridLedger, ColWidth, "Ralridex")

            gridLedger.ReadOnly = True
            gridLedger.Visible = True
            ' Print selects every column of tblCompany, so this period text reaches the report
            ' data.
            getSQLResultReports("Update tblCompany set FH1='Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)

        Catch ex As Exception
            ' On any error the run stops, and rows already written to tblReports stay there.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()

    End Sub

    Private Sub Print()
        Try

            Dim objRpt As New CryIncentive001()
            Dim frm As New frmReport()

            Dim objDs As DataSet
            ' The join has no condition, so every tblReports row is paired with every tblCompany
            ' row.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by D1"
            strQuery2 = "SELECT * FROM tblCompany"

            objDs = New DataSet()

            reportdaStudent = New OleDbDataAdapter(strQuery1, conSoftReports)
            reportdaStudent.Fill(objDs, "QryReports")
            reportdaStudent.Dispose()

            'Create object of DataAdapter class to execute query & provide Connection object to it
            Dim custdaStudent As New OleDbDataAdapter(strQuery2, conSoftReports)
            custdaStudent.Fill(objDs, "QryCompany")
            custdaStudent.Dispose()

            objDs.Dispose()

            'Set DataSet into Report file
            objRpt.Database.Tables(0).SetDataSource(objDs)

            'Set Report into ReportViewer
            frm.CRV1.ReportSource = objRpt
            ' The viewer is refreshed and shown, and then the report is sent to the printer.
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub frmIncentive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both pickers start at today, which gives a one-day range.
        dtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub

End Class
