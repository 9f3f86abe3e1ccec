Imports System.IO

Partial Class frmCompany

    ''' <summary>
    ''' Image Update writes the image last chosen (lblPhoto holds its path) again into the column of
    ''' the type shown, in both databases, as Browse does.
    ''' </summary>
    Private Sub cmdPhotoUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhotoUpdate.Click
        Dim ImageColumn As String
        If cboType.Text = "" Then
            cboType.Text = "Logo"
        End If
        If cboType.Text = "Logo" Then
            ImageColumn = "Logo1"
        ElseIf cboType.Text = "Signature1" Then
            ImageColumn = "Signature1"
        ElseIf cboType.Text = "Signature2" Then
            ImageColumn = "Signature2"
        ElseIf cboType.Text = "Background" Then
            ImageColumn = "Background1"
        Else
            MsgBox("Invalid")
            Exit Sub
        End If
        If File.Exists(lblPhoto.Text) = False Then
            MsgBox("Please browse the image.")
            cmdBrowse.Focus()
            Exit Sub
        End If
        strQuery = "Update tblCompany  set " & ImageColumn & " = @Logo  where FirmId='F00001'"
        Call CompanySoft()
        Call CompanyReports()
        lblPhoto.Text = "Update Successfully."
    End Sub

End Class
