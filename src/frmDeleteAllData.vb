''' <summary>
''' Delete All Data: after the backup MDIForm2 takes, empties the chosen groups of tables of the
''' year's database, once the login password is given.
''' </summary>
Public Class frmDeleteAllData

    ''' <summary>
    ''' Every one of the twelve group boxes starts ticked, so pressing Delete without changing
    ''' anything empties all the groups.
    ''' </summary>
    Private Sub frmDeleteAllData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ChkSales.Checked = True
        ChkPurchase.Checked = True
        chkCashBok.Checked = True
        ChkCreditNote.Checked = True
        ChkDebitNote.Checked = True
        chkGeneral.Checked = True
        ChkProduct.Checked = True
        chkStock.Checked = True
        ChkAccount.Checked = True
        chkDues.Checked = True
        ChkLetter.Checked = True
        ChkOthers.Checked = True
    End Sub

    ''' <summary>
    ''' Each name becomes its own delete with no WHERE clause, run in the order given, so every row
    ''' of that table goes. The names are joined into the SQL text as they stand, so each must be a
    ''' bare table name. Passing no names runs nothing.
    ''' </summary>
    Private Sub DeleteTables(ByVal ParamArray Tables() As String)
        For Each Table As String In Tables
            getSQLResult("delete from " & Table, False)
        Next
    End Sub

    ''' <summary>
    ''' Each ticked box maps to a fixed list of tables, and unticked groups are left untouched.
    ''' Within a group, the detail tables are listed before their masters.
    ''' </summary>
    Private Sub DeleteAllData()
        ' Sales covers three detail and master pairs plus tblRetailSale.
        If ChkSales.Checked = True Then DeleteTables("tblSalesDetails", "tblSalesMaster", "tblSalesDetails2", "tblSalesMaster2", "tblSalesDetails3", "tblSalesMaster3", "tblRetailSale")
        If ChkPurchase.Checked = True Then DeleteTables("tblPurchaseDetails", "tblPurchaseMaster", "tblPurchasePaddy")
        If chkCashBok.Checked = True Then DeleteTables("tblCashBook", "tblCashBookAdjust")
        If ChkCreditNote.Checked = True Then DeleteTables("tblCreditNoteDetails", "tblCreditNoteDetails2", "tblCreditNoteMaster")
        If ChkDebitNote.Checked = True Then DeleteTables("tblDebitNoteDetails", "tblDebitNoteMaster")
        If ChkLetter.Checked = True Then DeleteTables("tblLetter")
        If chkGeneral.Checked = True Then DeleteTables("tblGeneralMaster")
        If ChkProduct.Checked = True Then DeleteTables("tblProductMaster")
        If chkStock.Checked = True Then DeleteTables("tblStockMaster")
        If ChkAccount.Checked = True Then DeleteTables("tblAccountMaster")
        If chkDues.Checked = True Then DeleteTables("tblDuesMaster", "tblDues")
        If ChkOthers.Checked = True Then
            DeleteTables("tblOrderDetails", "tblOrderMaster", "tblGodown", "tblAdjustment", "tblBilty", "tblLabor", "tblEmployeeAttendance", "tblEmployeeSalary", "tblRecycleBin")
            ' tblReports is emptied through getSQLResultReports, not through DeleteTables and
            ' getSQLResult like the rest.
            getSQLResultReports("delete from tblReports", False)
        End If
    End Sub

    ''' <summary>
    ''' The typed text must equal Password exactly. A wrong entry stops before the confirmation, and
    ''' answering No leaves every table as it was. The message is written once DeleteAllData
    ''' returns.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If InputBox("Please enter password.", "PATH") = Password Then
            If MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            DeleteAllData()
            lblMsg.Text = "Data deleted successfully."
        Else
            MsgBox("Invalid Password")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' When ExitAlert is "True", the form closes only if Answer is Yes after MsgExitWindow. Any
    ''' other ExitAlert text closes it at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

End Class
