' Shows a GST summary for a date range. It totals output tax from two sales master tables and
' input tax from the purchase master, then shows sales minus purchase for each tax head. The Go
' handler runs FillSummary, which fills the text boxes and lets errors rise so the handler can
' hide the result panel. ExcelExport and Print both read rows already stored in tblReports: one
' writes them to a workbook through Excel COM automation, the other joins them with company
' details for a Crystal Report. The radio buttons switch the voucher-type and account lists
' between the sales and purchase groups.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Windows.Forms
Imports System.Drawing
Public Class frmGSTSummary
    Dim reportdaStudent As OleDbDataAdapter
    Dim AccountNo, AccountName, Address, TIN, Vaton14, Vaton5, VATAmt5, VATAmt14 As String
    Dim Payable, TaxFree As String
    Dim GSTIN, InvNo, Dated, StateCode, StateAndStateCode, Value, HSNCode, TaxableValue, IGSTRate As String
    Dim IGSTOn, IGSTAmt, CGSTRate, CGSTOn, CGSTAmt, SGSTRate, SGSTOn, SGSTAmt, CessOn As String
    Dim CessAmt, VATValue, Category, GST, PurNo As String
    Private Sub frmGSTSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When SecurityAlert is "Yes", groups marked Hide or No and accounts marked Hide are also
        ' left out of the lists.
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")

        End If
        ' Preselects the "Invoice" voucher type. The date range runs from the financial-year start
        ' on MDIForm2 to its current date.
        cboDetailsFrom.Text = "Invoice"
        DtpDate1.Value = MDIForm2.dtpFYear1.Value
        dtpDate2.Value = CDate(MDIForm2.dtpToday.Text)
        lblPayable.Text = ""
    End Sub
    Private Sub ExcelExport()
        ' The file name carries only the day, so a second export on the same day targets the same
        ' path.
        Var1 = Format(Today, "dd-MMM-yy")
        ' Maps the generic columns of tblReports (T for text, C for amount, D for date) to
        ' readable headers, which become the header row in Excel. Rows are sorted by GSTIN.
        strQuery = "Select  T1 AS [GSTIN],T2 as [InvNo],D1 as [Dated],C1 as [Value],T3 as [Category],T4 as [HSNCode],C2 as [TaxableValue],C3 as [IGSTRate],C4 as [IGSTAmt],C5 as [CGSTRate],C6 as [CGSTAmt],C7 as [SGSTRate],C8 as [SGATAmt],T5 as [POS] from tblReports order by T1"
        objDT = getSQLResultReports(strQuery, False)
        ExcelFileName = AppPath & "\Export\GSTReport-" & Var1 & ".xlsx"
        ExportToExcel(objDT)
        ' ExportToExcel clears ExcelFileName when it fails, so the workbook is opened only after a
        ' successful save.
        If ExcelFileName <> "" Then Process.Start(ExcelFileName)
    End Sub
    Public Sub ExportToExcel(ByRef objDT As DataTable)
        Dim sheetName As String = ""
        ' This snapshot must be taken before CreateObject starts a new instance. Otherwise the
        ' cleanup at the end could not tell the automation instance apart from the user's own
        ' Excel.
        Dim existingExcel As Process() = Process.GetProcessesByName("EXCEL")
        Dim objExcel As Object
        Try
            objExcel = CreateObject("Excel.Application")
        Catch
            objExcel = Nothing
        End Try
        ' If CreateObject throws, objExcel is Nothing and the method stops before any process is
        ' touched.
        If objExcel Is Nothing Then
            MsgBox("It appears that Excel is not installed on this machine. This operation requires MS Excel to be installed on this machine.", MsgBoxStyle.Critical)

            Exit Sub ' Can't do anything, Excel is not installed

        End If
        Dim Row As Integer
        Dim Col As Integer

        Try
            With objExcel

                .SheetsInNewWorkbook = 1
                .Workbooks.Add()
                .Worksheets(1).Select()

                'First Place Header Field Names in Excel Sheet
                Row = 1
                Dim icol As Integer
                ' In the header loop, Row serves as the column index. Header i goes to cell (1,
                ' i+1), so the names run across row 1 from column A.
                For icol = 0 To objDT.Columns.Count - 1
                    .cells(1, Row).value = objDT.Columns(icol).ColumnName
                    .cells(1, Row).EntireRow.Font.Bold = True
                    Row = Row + 1
                Next

                'Now Place the Recordset values.
                Row = 2
                Col = 1

                Dim iRow As Integer
                ' Values are written column by column. DataTable row r, column c lands in cell
                ' (r+2, c+1); for example, row 0, column 0 goes to A2, just under its header. An
                ' empty table leaves only the header row.
                For icol = 0 To objDT.Columns.Count - 1
                    Row = 2
                    For iRow = 0 To objDT.Rows.Count - 1
                        .Cells(Row, Col).Value = objDT.Rows.Item(iRow).ItemArray(icol)
                        Row = Row + 1
                    Next
                    Col = Col + 1
                Next

                .ActiveCell.Worksheet.SaveAs(ExcelFileName)
            End With
            ' Releasing the COM reference does not by itself end the Excel process. The loop below
            ' handles that.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            objExcel = Nothing
        Catch ex As Exception
            ' On failure the message is shown and the name is cleared, so ExcelExport skips
            ' opening a file that was not saved.
            MsgBox(ex.Message)
            ExcelFileName = ""
        End Try

        'Kill hidden excel process
        Dim ExcelProc() As Process
        ' This ends the processes named EXCEL that were not running before the export, so the user's
        ' own workbooks stay open.
        ExcelProc = Process.GetProcessesByName("EXCEL") 'All processes called "Excel"
        For Each clsProcess As Process In ExcelProc
            If Array.FindIndex(existingExcel, Function(x) x.Id = clsProcess.Id) < 0 Then clsProcess.Kill()
        Next

    End Sub
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            ' FillSummary passes its errors on, so the panel is hidden after a failed query
            ' rather than showing partly updated values.
            FillSummary()
            Panel1.Visible = True
        Catch ex As Exception
            Panel1.Visible = False
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each query returns a single row of sums. Empty sums come back as DBNull, whose ToString is
    ''' empty, so Val turns them into 0 and a period with no vouchers shows 0.00.
    ''' </summary>
    Private Sub FillSummary()
        Try

            '*********************************************************************************************Sales

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' Quotes in the voucher type are doubled so the value stays a valid SQL string
                ' literal.
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            ' Dates are inserted as text between # delimiters, so they are read as date literals.
            ' Sales columns map as follows: CSTAmt to IGST, ExiceAmt to CGST, SurchargeAmt to
            ' SGST, and CessAmt plus Cess2Amt to cess.
            mytable = getSQLResult("Select Sum(CSTAmt),Sum(ExiceAmt),Sum(SurchargeAmt),sum(CessAmt),sum(Cess2Amt) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #" & Where, False)
            txtLIGST.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            txtLCGST.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtLSGST.Text = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            txtLCess.Text = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            ' The same sums from tblSalesMaster3 are added to the first table's totals. For
            ' example, IGST of 1200.50 plus 300 shows 1500.50.
            mytable = getSQLResult("Select Sum(CSTAmt),Sum(ExiceAmt),Sum(SurchargeAmt),sum(CessAmt),sum(Cess2Amt) from tblSalesMaster3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #" & Where, False)
            txtLIGST.Text = Format(CDec(Val(txtLIGST.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            txtLCGST.Text = Format(CDec(Val(txtLCGST.Text) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtLSGST.Text = Format(CDec(Val(txtLSGST.Text) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            txtLCess.Text = Format(CDec(Val(txtLCess.Text) + Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")

            '*********************************************************************************************Purchase
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' The purchase table stores the voucher type in the DF column rather than
                ' DetailsFrom, so the filter is rebuilt here.
                Where = " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            mytable = getSQLResult("Select Sum(CSTAmt),Sum(ExiceAmt),Sum(SurchargeAmt),sum(CessAmt),sum(Cess2Amt) from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where, False)
            txtIIGST.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            txtICGST.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtISGST.Text = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            txtICess.Text = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            ' Net equals sales minus purchase for each head. With sales IGST 1500.50 and purchase
            ' IGST 400, net IGST is 1100.50. A negative result means purchase tax exceeds sales
            ' tax.
            txtNetIGST.Text = Format(CDec(Val(Val(txtLIGST.Text) - Val(txtIIGST.Text))), "0.00")
            txtNetCGST.Text = Format(CDec(Val(Val(txtLCGST.Text) - Val(txtICGST.Text))), "0.00")
            txtNetSGST.Text = Format(CDec(Val(Val(txtLSGST.Text) - Val(txtISGST.Text))), "0.00")
            txtNetCess.Text = Format(CDec(Val(Val(txtLCess.Text) - Val(txtICess.Text))), "0.00")

        Catch ex As Exception
            ' Rethrows to cmdGo_Click, which hides Panel1 and shows the message.
            Throw
        End Try
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' MsgExitWindow leaves the user's choice in Answer. The form closes only on Yes.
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
    Private Sub Print()
        Try
            Dim RepDoc As New CryGST001
            Dim FrmReport As New frmReport
            Dim Ds As DataSet
            ' The comma join pairs every tblCompany row with every tblReports row, so each report
            ' line carries the company columns, ordered by T2.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by T2"
            strQuery2 = "SELECT * FROM tblCompany"
            'Fill Dataset
            Ds = New DataSet

            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(Ds, "QryReports")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(Ds, "QryCompany")
            report2.Dispose()
            Ds.Dispose()

            'Write logic of viewing report using crystal report viewer
            RepDoc.Database.Tables(0).SetDataSource(Ds)
            ' The viewer is refreshed and shown first, then the report is sent straight to the
            ' printer.
            With FrmReport
                .CRV1.ReportSource = RepDoc
                .CRV1.RefreshReport()
                .Show()
                .CRV1.PrintReport()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function GetDesktopPath() As String
        Return System.Environment.GetFolderPath _
        (Environment.SpecialFolder.DesktopDirectory)
    End Function

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reloads the lists for sales: groups under Sales and Sundry Debtors accounts, with the same
    ''' Hide filtering when SecurityAlert is "Yes".
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboDetailsFrom.Text = "Invoice"
    End Sub

    ''' <summary>
    ''' Mirrors rdoSales_Click for purchases: groups under Purchase and Sundry Creditors accounts.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close'   order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboDetailsFrom.Text = "Invoice"
    End Sub

    ''' <summary>
    ''' Opening the list on focus lets keyboard users see the choices without clicking.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The account picker appears only for "Single Party Vat Form". Checking on LostFocus as well
    ''' as SelectedIndexChanged also covers text typed rather than picked.
    ''' </summary>
    Private Sub cboCategory_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.LostFocus
        If cboCategory.Text = "Single Party Vat Form" Then
            cboAcName.Visible = True
            lblAcName.Visible = True
        Else
            cboAcName.Visible = False
            lblAcName.Visible = False
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If cboCategory.Text = "Single Party Vat Form" Then
            cboAcName.Visible = True
            lblAcName.Visible = True
        Else
            cboAcName.Visible = False
            lblAcName.Visible = False
        End If
    End Sub

    Private Sub cboAcName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        cboAcName.DroppedDown = True
    End Sub

    Private Sub cboGroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        cboGroup.DroppedDown = True
    End Sub


End Class
