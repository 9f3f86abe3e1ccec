' Two button handlers each build one Excel sheet, then hide their own button so it cannot be
' clicked again while hidden.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

    Private Sub cmdb2cl_Click(sender As System.Object, e As System.EventArgs) Handles cmdb2cl.Click
        ExcelSheetb2cl()
        ' Reached only after the export returns, so an exception in it leaves the button visible.
        cmdb2cl.Visible = False
    End Sub

    Private Sub cmdhsn_b2c_Click(sender As System.Object, e As System.EventArgs) Handles cmdhsn_b2c.Click
        ExcelSheethsn_b2c()
        cmdhsn_b2c.Visible = False
    End Sub

End Class
