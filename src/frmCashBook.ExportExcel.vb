Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        ' Hyphens stand in for colons, which Windows file names reject; HH is a 24-hour clock,
        ' so 01 and 13 o'clock stay distinct.
        Var1 = Format(Now, "dd-MMM-yy HH-mm-ss")
        strQuery = "select EntryNo,Dated,AcName,Mode,Debit,Credit,Disc,GST,Remarks1 as [Remarks],AdjustInvNo from tblCashBook " &
               " where DeleteMode='N' order by EntryNo"
        objDT = getSQLResult(strQuery, False)
        ExcelFileName = AppPath & "\Export\CashBook on " & Var1 & ".xlsx"
        ExportToExcelNew(objDT)

        MsgBox("Export successfully.")
        Process.Start(ExcelFileName)

    End Sub
End Class
