' Builds a VAT input and output summary for a chosen date range and prints it, and separately
' totals an account's ledger debits and credits. cmdGo_Click empties tblVatInOut and tblLedger.
' fillVatSales and fillVatPur then copy every sales and purchase master row in the range into
' tblVatInOut, and PrintLedger binds that table, together with tblCompany, to a report and prints
' it. Choosing an account name puts its AccountNo into lblAcNo, which TotalCalculation reads. The
' methods share the form-level strQuery, strQuery1 and mytable fields as scratch, so each call
' overwrites what the previous one left there.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbDataReader
Imports System.Math
Imports System.convert
Public Class frmVat
    Dim strQuery, strQuery1 As String, rowcounter As Integer, mytable, mytable2, mytable3 As DataTable
    Dim var As String, dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean = False, nonNumberEntered As Boolean = False, flagCrAmount As Boolean = False, flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDb.OleDbDataAdapter
    Dim FullPaid, DuplicateValue, AcGroup, DrAmt, CrAmt, AccountNo, AccountName As String
    Dim InvNo, Dated, DrAmount, CrAmount, NetPaybleAmount As String

    ''' <summary>
    ''' Reloads the list on every focus so that it follows the checked radio button, showing only
    ''' accounts of that group whose DeleteMode is 'N'. If no radio button is checked, the list
    ''' keeps its old items.
    ''' </summary>
    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        If rdoGeneral.Checked = True Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='General' and DeleteMode='N' order by AccountName ", "AccountName", "")
        ElseIf rdoDebtor.Checked = True Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and  DeleteMode='N' order by AccountName ", "AccountName", "")
        ElseIf rdoCreditor.Checked = True Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' order by AccountName ", "AccountName", "")
        End If
        ' Opens the list at once, so the user sees the freshly loaded names without clicking the
        ' arrow.
        cboAcName.DroppedDown = True
    End Sub
    Private Sub cmdGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' This delete runs before the Try, so an error from it is not caught in this handler.
        Call getSQLResult("delete from tblVatInOut ", False)
        Try
            Call getSQLResult("delete from tblLedger ", False)

            ' Sales run before purchases, and each writes its own rows. A sales row fills only the
            ' S columns of tblVatInOut and a purchase row only the P columns, so the report must
            ' combine them by month.
            Call fillVatSales()
            Call fillVatPur()
            Call PrintLedger()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillVatSales()
        Dim strDated, strVatOn14, strVatAmt14, strTotdisc14, strTotBillAmt14 As String
        Dim strVatOn5, strVatAmt5, strDisc, strBillAmt, strDate1, strMonth As String
        Dim strVatdrOn4M, strVatdrAmt4M As String
        Dim len, i As Integer

        Try
            gridLedger.DataSource = Nothing
            ' The dates go into Access # literals and both ends are inclusive. With both pickers
            ' left on today, only that day's bills are read.
            Me.strQuery = "Select Dated ,VatOnAmt12 ,VatAmt12 ,VatOnAmt4 ,VatAmt4 ,VatOnAmt4M ,VatAmt4M, SplDiscAmt,DiscAmt,PaybleAmount from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # order by Dated "
            mytable = getSQLResult(strQuery, False)
            len = mytable.Rows.Count()
            For i = 0 To len - 1
                strDated = mytable.Rows(i).Item(0).ToString()
                strVatOn14 = mytable.Rows(i).Item(1).ToString()
                strVatAmt14 = mytable.Rows(i).Item(2).ToString()
                strVatOn5 = mytable.Rows(i).Item(3).ToString()
                strVatAmt5 = mytable.Rows(i).Item(4).ToString()
                strVatdrOn4M = mytable.Rows(i).Item(5).ToString()
                strVatdrAmt4M = mytable.Rows(i).Item(6).ToString()

                strDisc = mytable.Rows(i).Item(7).ToString()
                strBillAmt = mytable.Rows(i).Item(8).ToString()
                strDate1 = mytable.Rows(i).Item(9).ToString()

                ' Val turns a blank or null column into 0, so a missing amount adds nothing. The
                ' Double sums are stored back as text for the string-built insert.
                strBillAmt = Val(strBillAmt) + Val(strDisc)
                ' The 4M amounts are folded into the 5 group. For example, VatOnAmt4 500 plus
                ' VatOnAmt4M 200 gives SVatOn5 700, and VatAmt4 20 plus VatAmt4M 8 gives SVat5 28.
                strVatOn5 = Val(strVatOn5) + Val(strVatdrOn4M)
                strVatAmt5 = Val(strVatAmt5) + Val(strVatdrAmt4M)

                ' STot14 is the taxable amount plus its tax. For example, 1000 + 120 gives 1120,
                ' and STot5 from the figures above is 700 + 28 = 728.
                strTotdisc14 = Val(strVatOn14) + Val(strVatAmt14)
                strTotBillAmt14 = Val(strVatOn5) + Val(strVatAmt5)
                ' CDate is skipped on a blank date, so strMonth keeps whatever it held before that
                ' row.
                If strDated <> "" Then
                    strMonth = Format(CDate(strDated), "MMM")
                End If
                ' Every value, numbers included, is sent as a quoted string, and each row also
                ' records the range it was built for in Date2 and in the Date1 column's companion
                ' fields.
                Me.strQuery = "Insert into tblVatInOut(Dated,Month1,SVatOn14,SVat14,STot14,SVatOn5,SVat5,STot5,SDisc,SBillAmt,Date1,Date2) values('" & strDated & "','" & strMonth & "','" & strVatOn14 & "','" & strVatAmt14 & "','" & strTotdisc14 & "','" & strVatOn5 & "','" & strVatAmt5 & "','" & strTotBillAmt14 & "','" & strBillAmt & "','" & strDate1 & "','" & DtpDate1.Text & "','" & dtpDate2.Text & "')"
                getSQLResult(strQuery, False)
            Next
        Catch ex As Exception
            ' cmdGo_Click shows the error once and skips the print.
            Throw
        End Try
    End Sub
    Private Sub fillVatPur()
        Dim strDated, strVatOn14, strVatAmt14, strTotdisc14, strTotBillAmt14 As String
        Dim strVatOn5, strVatAmt5, strDisc, strBillAmt, strDate1, strMonth As String
        Dim strVatdrOn4M, strVatdrAmt4M As String
        Dim len, i As Integer

        Try
            gridLedger.DataSource = Nothing
            ' Same range and columns as the sales query, read from tblPurchaseMaster instead.
            Me.strQuery = "Select Dated ,VatOnAmt12 ,VatAmt12 ,VatOnAmt4 ,VatAmt4 ,VatOnAmt4M ,VatAmt4M, SplDiscAmt,DiscAmt,PaybleAmount from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # order by Dated "
            mytable = getSQLResult(strQuery, False)
            len = mytable.Rows.Count()
            For i = 0 To len - 1
                strDated = mytable.Rows(i).Item(0).ToString()
                strVatOn14 = mytable.Rows(i).Item(1).ToString()
                strVatAmt14 = mytable.Rows(i).Item(2).ToString()
                strVatOn5 = mytable.Rows(i).Item(3).ToString()
                strVatAmt5 = mytable.Rows(i).Item(4).ToString()
                strVatdrOn4M = mytable.Rows(i).Item(5).ToString()
                strVatdrAmt4M = mytable.Rows(i).Item(6).ToString()

                strDisc = mytable.Rows(i).Item(7).ToString()
                strBillAmt = mytable.Rows(i).Item(8).ToString()
                strDate1 = mytable.Rows(i).Item(9).ToString()

                strBillAmt = Val(strBillAmt) + Val(strDisc)
                strVatOn5 = Val(strVatOn5) + Val(strVatdrOn4M)
                strVatAmt5 = Val(strVatAmt5) + Val(strVatdrAmt4M)

                strTotdisc14 = Val(strVatOn14) + Val(strVatAmt14)
                strTotBillAmt14 = Val(strVatOn5) + Val(strVatAmt5)
                If strDated <> "" Then
                    strMonth = Format(CDate(strDated), "MMM")
                End If
                ' Mirrors the sales insert but writes the P columns, so sales and purchases never
                ' share a tblVatInOut row.
                Me.strQuery = "Insert into tblVatInOut(Dated,Month1,PVatOn14,PVat14,PTot14,PVatOn5,PVat5,PTot5,PDisc,PBillAmt,Date1,Date2) values('" & strDated & "','" & strMonth & "','" & strVatOn14 & "','" & strVatAmt14 & "','" & strTotdisc14 & "','" & strVatOn5 & "','" & strVatAmt5 & "','" & strTotBillAmt14 & "','" & strBillAmt & "','" & strDate1 & "','" & DtpDate1.Text & "','" & dtpDate2.Text & "')"
                getSQLResult(strQuery, False)
            Next
        Catch ex As Exception
            ' cmdGo_Click shows the error once and skips the print.
            Throw
        End Try
    End Sub

    Private Sub FillDebitCredit()
        Dim curBalance As Decimal
        Dim BAlance, Dr_Cr, AreaSl As String
        Dim len, i As Integer
        Try
            ' The order by Dated and InvNo sets the sequence in which the running balance
            ' accumulates.
            Me.strQuery = "Select DrAmount,CrAmount,InvNo from tblLedger order by Dated,InvNo "
            mytable = Nothing
            mytable = getSQLResult(strQuery, False)
            len = mytable.Rows.Count() - 1

            For i = 0 To len
                DrAmount = mytable.Rows(i).Item(0).ToString()
                CrAmount = mytable.Rows(i).Item(1).ToString()
                InvNo = mytable.Rows(i).Item(2).ToString()
                ' curBalance starts at 0 and carries across rows. For example, Dr 500 gives 500,
                ' and then Cr 800 gives -300.
                curBalance = (Val(curBalance) + Val(DrAmount)) - Val(CrAmount)
                BAlance = Val(curBalance)
                ' The sign is read from the first character of the decimal's text. A leading minus
                ' means a credit balance, and it is stripped so that -300 is stored as 300 Cr.
                Dr_Cr = Mid(curBalance, 1, 1)
                If Dr_Cr = "-" Then
                    BAlance = Mid(BAlance, 2, BAlance.Length)
                    AreaSl = "Cr"
                Else
                    AreaSl = "Dr"
                End If

                ' The update matches on InvNo alone, so every ledger row with that invoice number
                ' gets this row's balance. A later row with the same number overwrites it.
                Me.strQuery = "Update tblLedger set CurrBalance = '" & BAlance & " ' ,AreaSl='" & AreaSl & "' where InvNo='" & InvNo & "' "
                getSQLResult(strQuery, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TotalCalculation()
        Dim debitTotal, creditTotal As Decimal

        Dim balance, Dr_cr As String
        Dim i As Decimal
        Try
            ' Sums only the ledger rows of the account whose number loadindividualAccount put in
            ' lblAcNo.
            Me.strQuery = "select DrAmount from tblLedger where AccountNo ='" & lblAcNo.Text & "' "
            mytable = getSQLResult(Me.strQuery, False)
            debitTotal = 0
            For i = 0 To mytable.Rows.Count - 1
                ' CInt rounds each amount to a whole number before adding. A blank amount makes
                ' CInt throw, which ends in the catch below.
                debitTotal = debitTotal + CInt(mytable.Rows(CInt(i)).Item("DrAmount").ToString())
            Next

            LnkPaybleAmount.Text = debitTotal
            LnkPaybleAmount.Text = Format(CDec(LnkPaybleAmount.Text), "0.00")

            Me.strQuery1 = "select CrAmount from tblLedger where AccountNo ='" & lblAcNo.Text & "' "
            mytable = getSQLResult(Me.strQuery1, False)
            creditTotal = 0
            For i = 0 To mytable.Rows.Count - 1
                creditTotal = creditTotal + CInt(mytable.Rows(CInt(i)).Item("CrAmount").ToString())
            Next
            LnkPaidAmount.Text = creditTotal
            LnkPaidAmount.Text = Format(CDec(LnkPaidAmount.Text), "0.00")

            ' For example, payable 1500.00 minus paid 2000.00 gives -500.00, which the sign check
            ' below shows as 500.00 Cr.
            LnkBalance.Text = Val(LnkPaybleAmount.Text) - Val(LnkPaidAmount.Text)
            LnkBalance.Text = Format(CDec(LnkBalance.Text), "0.00")

            Dr_cr = Mid(LnkBalance.Text, 1, 1)
            If Dr_cr = "-" Then
                balance = LnkBalance.Text
                LnkBalance.Text = Mid(balance, 2, balance.Length)
                LnkBalance.Text = LnkBalance.Text + "  Cr"
            Else
                LnkBalance.Text = LnkBalance.Text + "  Dr"
            End If
            LnkBalance.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Close hides the form and Dispose then releases its controls, so a fresh instance is needed
    ''' to open it again.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cboAcName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.SelectedIndexChanged
        ' Doubling any single quote keeps a name such as O'Brien a valid SQL string literal.
        Call loadindividualAccount("Select * from tblAccountMaster where AccountName = " & "'" & cboAcName.Text.Replace("'", "''") & "'")
    End Sub
    Private Sub loadindividualAccount(ByVal strsql As String)
        Try
            Dim dsGeneral As New DataSet()
            Dim mydataAdapter As OleDbDataAdapter
            Dim row As DataRow
            dsGeneral.Clear()
            mydataAdapter = New OleDbDataAdapter(strsql, conSoft)
            mydataAdapter.Fill(dsGeneral, "tblAccountMaster")

            ' Only the first matching account is used. With no match lblAcNo is cleared, so
            ' TotalCalculation then matches no ledger rows.
            If (dsGeneral.Tables("tblAccountMaster").Rows.Count > 0) Then
                row = dsGeneral.Tables("tblAccountMaster").Rows(0)
                lblAcNo.Text = row("AccountNo").ToString()
            Else
                lblAcNo.Text = ""
            End If
            mydataAdapter.Dispose()
            dsGeneral.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    Private Sub LnkPaybleAmount_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkPaybleAmount.LinkClicked

    End Sub
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call PrintLedger()
    End Sub
    Private Sub PrintLedger()
        Try
            Dim myreportUNL As New CryPWiseSVAT001
            Dim dsreporting As DataSet
            Dim frmreportUNL As New frmReport

            ' The cross join repeats every VAT row once for each row in tblCompany. Rows run by
            ' date, so the months come in calendar order and a month of two years stays apart.
            Me.strQuery = "SELECT * FROM tblCompany, tblVatInOut order by Dated"
            Me.strQuery1 = "SELECT * FROM tblCompany"

            dsreporting = New DataSet()
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(dsreporting, "QryVatInOut")
            reportdaStudent.Dispose()

            Dim reportdaCompany As New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaCompany.Fill(dsreporting, "QtyCompany")
            reportdaCompany.Dispose()
            dsreporting.Dispose()

            ' The whole dataset is handed to the report's first table.
            myreportUNL.Database.Tables(0).SetDataSource(dsreporting)

            frmreportUNL.CRV1.ReportSource = myreportUNL
            frmreportUNL.CRV1.RefreshReport()
            frmreportUNL.Show()
            ' The viewer is shown before printing, and PrintReport then sends the loaded report to
            ' the printer.
            frmreportUNL.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both pickers start on today, so the first Go covers a single day until the range is changed.
    ''' </summary>
    Private Sub frmVat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DtpDate1.Value = Today()
        dtpDate2.Value = Today()
    End Sub

End Class
