' Exports the account master to timestamped Excel files, fills the company combo on demand, routes
' keys from it, and replays the update and save handlers over every account. The export handlers
' pass work through shared form fields, and ExcelFileName must be set before ExportToExcelNew so
' the file it writes is the one opened afterwards.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmAccountMaster
  Inherits System.Windows.Forms.Form

  Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
    ' Hyphens stand in for colons in the time because colons are not allowed in Windows file
    ' names.
    Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
    strQuery = "select Groupp,AccountName,Address1 as [Address],ContactNo1 as [MobileNo],GSTIN,State,StateCode from tblAccountMaster order by AccountName "
    objDT = getSQLResult(strQuery, False)
    ExcelFileName = AppPath & "\Export\Account List on " & Var1 & ".xlsx"
    ExportToExcelNew(objDT)
    MsgBox("Export successfully.")
    Process.Start(ExcelFileName)
  End Sub

  Private Sub cmdExcel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel2.Click
    ' Runs before the query, so anything it changes in tblAccountMaster appears in the export.
    UpdateAccount()
    Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
    strQuery = "select * from tblAccountMaster order by AccountName "
    objDT = getSQLResult(strQuery, False)
    ExcelFileName = AppPath & "\Export\Account List on " & Var1 & ".xlsx"
    ExportToExcelNew(objDT)
    MsgBox("Export successfully.")
    Process.Start(ExcelFileName)
  End Sub

  Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
    ' The list is reloaded only while the flag is set, then cleared so later focus events reuse
    ' the items.
    If FlagProductCompany = True Then
      FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name ", "Name", "")
      FlagProductCompany = False
    End If
    cboCompany.DroppedDown = True
  End Sub

  Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
    If e.KeyCode = Keys.Enter Then
      cmdOk_Click(Me, e)
    ElseIf e.KeyCode = Keys.Left Then
      txtRemarks.Focus()
    End If
  End Sub

  Private Sub cmdBulkUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBulkUpdate.Click
    mytable = getSQLResult("Select AccountNo from tblAccountMaster order by AccountNo", False)
    For k = 0 To mytable.Rows.Count - 1
      AccountNo = mytable.Rows(k).Item(0).ToString
      ' Each account is loaded into the form, then the update and save handlers run as if clicked.
      Load("Select * from tblAccountMaster where AccountNo='" & AccountNo & "'")
      CmdUpdate_Click(Me, e)
      CmdSave_Click(Me, e)
    Next
    MsgBox("Success!")
  End Sub

End Class
