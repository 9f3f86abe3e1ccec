Option Strict Off
Option Explicit On

Imports System.Data
Partial Public Class frmCloseFinancialYear
    Inherits System.Windows.Forms.Form

    Private Sub frmCloseFinancialYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ' The new year follows the year now open: 01-Apr-24..31-Mar-25 gives 01-Apr-25..31-Mar-26.
        dtpFYear1.Value = DateAdd(DateInterval.Year, 1, MDIForm2.dtpFYear1.Value)
        dtpFYear2.Value = DateAdd(DateInterval.Year, 1, MDIForm2.dtpFYear2.Value)
        ' Both dues transfers start ticked, so closing carries sales and purchase dues unless the
        ' user unticks them first.
        chkSalesTransfer.Checked = True
        chkPurchaseTransfer.Checked = True
        txtSerialKey.Focus()
    End Sub

    ''' <summary>
    ''' The closed year's file is copied to the new year's file (SoftCode and the new YearCode, as
    ''' frmCompanyCreate names it); in the copy, the stock and account openings and the carried dues
    ''' are worked out from the closed year's entries, then the entries are cleared. The closed
    ''' year's file stays as it was, and the program goes on in the new year.
    ''' </summary>
    Private Sub CloseFinancialYear()
        Dim OldFile As String
        Dim NewFile As String
        Dim NewYearCode As String
        Try
            ' The two-digit years are joined into the code. For example, 01-Apr-25 and 31-Mar-26
            ' give "2526".
            NewYearCode = Format(dtpFYear1.Value, "yy") & Format(dtpFYear2.Value, "yy")
            OldFile = DBLocation & dbname & ".Accdb"
            NewFile = DBLocation & SoftCode & " " & NewYearCode & ".Accdb"
            ' If the target file already exists, the method stops before the connection is closed
            ' or anything is copied. A year therefore cannot be closed over an existing file.
            If System.IO.File.Exists(NewFile) Then
                MsgBox("Financial Year " & NewYearCode & " already exists.")
                Exit Sub
            End If

            lblMsg.Text = "Please wait..."
            ' DoEvents lets the "Please wait..." label repaint before the copy blocks the form.
            Application.DoEvents()
            ' The connection is closed before FileCopy, so no open connection is held on the file
            ' while it is copied.
            conSoft.Close()
            FileCopy(OldFile, NewFile)

            ' Dues carried over keep the closed year in their FYear.
            FYear2 = FYear
            YearCode = NewYearCode
            dbname = SoftCode & " " & YearCode
            ' dbname now names the new file and the connection is started again, so the steps that
            ' follow are meant to act on the copy.
            StartingConnection1()

            ' The closing stock and balances are worked out afresh before they become the openings.
            If chkUpdateStock.Checked = True Then UpdateStock()
            If chkUpdateAccount.Checked = True Then UpdateAccount()
            ' The openings are recomputed first and the transfers run next. Both read the entry
            ' tables, so they must run before the delete loop below empties those tables.
            Call CloseStockAccount()
            ' tblDues is used for staging. It is emptied here, filled by the transfers and then
            ' copied into tblDuesMaster after tblDuesMaster itself has been emptied.
            getSQLResult("Delete from tblDues", False)
            If chkSalesTransfer.Checked = True Then Call FillSalesOut()
            If chkPurchaseTransfer.Checked = True Then Call FillPurOut()

            ' The closed year's entries leave the new year's file.
            For Each Table As String In New String() {"tblSalesDetails", "tblSalesMaster", "tblSalesDetails2", "tblSalesMaster2", "tblSalesDetails3", "tblSalesMaster3", _
                    "tblPurchaseDetails", "tblPurchaseMaster", "tblPurchasePaddy", "tblCreditNoteDetails", "tblCreditNoteDetails2", "tblCreditNoteMaster", _
                    "tblDebitNoteDetails", "tblDebitNoteMaster", "tblCashBook", "tblCashBookAdjust", "tblDuesMaster", "tblAdjustment", "tblGodown", _
                    "tblOrderDetails", "tblOrderMaster", "tblBilty", "tblRetailSale", "tblLabor", "tblEmployeeAttendance", "tblEmployeeSalary", "tblRecycleBin", "tblBackup"}
                ' Each listed table is emptied entirely; no WHERE clause applies.
                getSQLResult("Delete from " & Table, False)
            Next

            ' The carried dues become the new year's opening dues.
            getSQLResult("Insert into tblDuesMaster(FYear,AccountNo,AccountName,DF,DuesId,InvNo,Dated,DueDate,Credit,Debit,OpDate,DrDays,DrProduct,CrDays,CrProduct,A1,A2,A3,Company,DetailsFrom) " & _
                         "Select FYear,AccountNo,AccountName,DF,DuesId,InvNo,Dated,DueDate,Credit,Debit,OpDate,DrDays,DrProduct,CrDays,CrProduct,A1,A2,A3,Company,'Close Year' from tblDues", False)

            ' There is no WHERE clause, so every tblCompany row gets the new dates. They are
            ' passed as Date parameters, not as text.
            Dim cmd As New OleDb.OleDbCommand("Update tblCompany set FYear1=?,FYear2=?", conSoft)
            cmd.Parameters.AddWithValue("FYear1", dtpFYear1.Value.Date)
            cmd.Parameters.AddWithValue("FYear2", dtpFYear2.Value.Date)
            cmd.ExecuteNonQuery()

            ' This statement runs on conSoftStart, not on the year file. It registers the new file
            ' name and its dates in tblFinancialYear.
            cmd = New OleDb.OleDbCommand("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values(?,?,?,?)", conSoftStart)
            cmd.Parameters.AddWithValue("DBName", dbname)
            cmd.Parameters.AddWithValue("FirmName", FirmName)
            cmd.Parameters.AddWithValue("FYear1", dtpFYear1.Value.Date)
            cmd.Parameters.AddWithValue("FYear2", dtpFYear2.Value.Date)
            cmd.ExecuteNonQuery()
            ' Every tblUser row is switched to the new YearCode.
            cmd = New OleDb.OleDbCommand("Update tblUser set YearCode=?", conSoftStart)
            cmd.Parameters.AddWithValue("YearCode", YearCode)
            cmd.ExecuteNonQuery()

            ' FYear2 held the closed year only while the dues were inserted. Both values now
            ' become the new code.
            FYear = YearCode
            FYear2 = YearCode
            MDIForm2.dtpFYear1.Value = dtpFYear1.Value
            MDIForm2.dtpFYear2.Value = dtpFYear2.Value

            lblMsg.Text = ""
            MsgBox("Financial Year closed successfully. New Financial Year " & dtpFYear1.Text & " to " & dtpFYear2.Text)
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For one debtor, total debits and credits are compared as frmOutstanding does; an excess of
    ''' debits is spread over the oldest invoices, and each invoice left unpaid becomes a new-year
    ''' debit due; an excess of credits becomes the opening credit balance.
    ''' </summary>
    Private Sub fillOutStandingAutoAdjSales()
        Dim DrAmount As String
        Dim CrAmount As String
        Dim InvAmount As String
        Dim x As String
        Dim InvBalance As String
        Dim DrProduct As String
        Dim A1 As String
        Dim A2 As String
        Dim A3 As String
        Try
            mytable = GetTable("select Sum(ODr),Sum(OCr) from tblAccountMaster where AccountNo=?", AccountNo)
            ' The sums start from the account's opening ODr and OCr. A Sum over no rows reads as
            ' empty, and Val turns that into 0.
            DrAmount = mytable.Rows(0).Item(0).ToString
            CrAmount = mytable.Rows(0).Item(1).ToString

            mytable = GetTable("select Sum(Debit) from tblDuesMaster where AccountNo=?", AccountNo)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(0).ToString)

            mytable = GetTable("select Sum(Credit),Sum(Debit),Sum(Disc) from tblCashBook where AcNo=?", AccountNo)
            ' Cash-book credits and discounts count toward credits, and cash-book debits count
            ' toward debits.
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(0).ToString)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(1).ToString)
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(2).ToString)

            mytable = GetTable("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo=? and ChequeReturn=True", AccountNo)
            ' Rows marked as cheque returns are taken back out of both totals.
            CrAmount = Val(CrAmount) - Val(mytable.Rows(0).Item(0).ToString)
            DrAmount = Val(DrAmount) - Val(mytable.Rows(0).Item(1).ToString)

            mytable = GetTable("select Sum(Debit),Sum(Credit) from tblCashBook where AdjustBankNo=?", AccountNo)
            ' Where this account is the adjustment bank, the sides swap: the row's Debit counts as
            ' credit and its Credit counts as debit.
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(0).ToString)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(1).ToString)

            mytable = GetTable("select Sum(PayableAmount) from tblCreditNoteMaster where AccountNo=? and Adjust='Y' and AdjustType='Adjust in A/c'", AccountNo)
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(0).ToString)

            ' The openings are zeroed before the comparison. If the totals are equal, the method
            ' leaves a zero opening and adds no dues.
            Execute("Update tblAccountMaster set ODr='0',OCr='0' where AccountNo=?", AccountNo)

            If Val(DrAmount) = Val(CrAmount) Then
                Exit Sub
            ElseIf Val(CrAmount) < Val(DrAmount) Then

                ' x is the credit still available. The invoices use it up in the order Holds, then
                ' Dated, then InvNo.
                x = Val(CrAmount)
                InvAmount = Val(CrAmount)

                mytable4 = GetTable("Select InvNo,Dated,DueDate,Debit,Company,A1,A2,A3 from tblDuesMaster where AccountNo=? order by Holds,Dated ,InvNo", AccountNo)

                For i = 0 To mytable4.Rows.Count - 1

                    InvNo = mytable4.Rows(i).Item(0).ToString
                    Dated = mytable4.Rows(i).Item(1).ToString
                    DueDate = mytable4.Rows(i).Item(2).ToString
                    InvBalance = mytable4.Rows(i).Item(3).ToString
                    Company = mytable4.Rows(i).Item(4).ToString
                    A1 = mytable4.Rows(i).Item(5).ToString
                    A2 = mytable4.Rows(i).Item(6).ToString
                    A3 = mytable4.Rows(i).Item(7).ToString

                    ' CDate throws on an empty or bad Dated value. The Catch then shows the
                    ' message and the remaining invoices are skipped.
                    Dated = Format(CDate(Dated), "dd-MMM-yyyy")
                    If DueDate <> "" Then
                        DueDate = Format(CDate(DueDate), "dd-MMM-yyyy")
                    Else
                        ' An invoice with no due date takes the new year's start date.
                        DueDate = dtpFYear1.Text
                    End If

                    ' Worked example: with credits of 1500 and invoices of 1000, 800 and 500, x
                    ' becomes 500, then -300, then -800.
                    x = Val(x) - Val(InvBalance)
                    If Val(x) < 0 Then

                        If InvAmount = "" Then
                            InvAmount = "0.00"
                        End If

                        ' InvAmount is the credit left before this invoice. In the example, 800 -
                        ' 500 gives a due of 300. The next invoice gives 500 - 0 = 500, so the
                        ' dues total 800.
                        CurrBalance = Val(InvBalance) - Val(InvAmount)

                        ' The product is the balance times the 365 stored as DrDays. For example,
                        ' 300 gives 109500.
                        DrProduct = Val(CurrBalance) * 365
                        Call AutoCodeDues()
                        ' The values fill the 14 "?" markers in order. Dated is passed twice, once
                        ' for Dated and once for OpDate.
                        Execute("Insert into tblDues(FYear,AccountNo,AccountName, DF,DuesId,InvNo, Dated, DueDate,Credit, Debit,OpDate,DrDays,DrProduct,CrDays,CrProduct,Company,A1,A2,A3) values(?,?,?,'Sales',?,?,?,?,'0.00',?,?,'365',?,'0','0.00',?,?,?,?)", _
                                FYear2, AccountNo, AccountName, DuesId, InvNo, Dated, DueDate, CurrBalance, Dated, DrProduct, Company, A1, A2, A3)

                        ' Once an invoice is left partly unpaid, later invoices get no credit and
                        ' carry their whole Debit.
                        InvAmount = "0"
                    Else
                        InvAmount = Val(x)
                    End If

                Next

            ElseIf Val(CrAmount) > Val(DrAmount) Then

                ' An excess of credits (an advance) becomes the opening credit balance.
                CrAmount = Val(CrAmount) - Val(DrAmount)
                ' Example: credits of 1200 against debits of 1000 give an opening OCr of 200 and
                ' no dues rows.
                Execute("Update tblAccountMaster set ODr='0',OCr=? where AccountNo=?", Val(CrAmount).ToString, AccountNo)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A new table is returned on each call. Fill opens and closes the connection itself when it is
    ''' closed.
    ''' </summary>
    Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using da As New OleDb.OleDbDataAdapter(sql, conSoft)
            For Each value As Object In values
                ' OleDb parameters are matched by position, and the "?" name is ignored. The
                ' values must therefore follow the order of the markers in the SQL.
                da.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    Private Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        ' Unlike the adapter, a command does not open the connection itself, so it is opened here
        ' when closed.
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDb.OleDbCommand(sql, conSoft)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        cmd.ExecuteNonQuery()
        cmd.Dispose()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read after MsgExitWindow has shown the prompt. Only Yes closes the form.
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

End Class
