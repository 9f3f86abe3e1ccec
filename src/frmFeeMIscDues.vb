Imports System.Data.OleDb
''' <summary>
''' Miscellaneous dues of a student (tblFeeDues): each amount entered here is owed on top of the
''' fee structure, and frmFeeCollection shows what is still unpaid of it (FeeDuesMisc).
''' </summary>
Public Class frmFeeMIscDues

    Private Sub frmFeeMIscDues_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            Dim cmd As New OleDbCommand("insert into tblFeeDues(AdmNo,Amount) values(?,?)", conSoft)
            cmd.Parameters.AddWithValue("AdmNo", txtAdmNo.Text)
            cmd.Parameters.AddWithValue("Amount", Val(txtAmount.Text))
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            lblMsg.Text = "Save successfully."
            txtAmount.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
