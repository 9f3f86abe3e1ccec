''' <summary>
''' Registration of the software, shown by the login (Activate, Register Now / Settings), by the
''' company creation and by the main menu's expiry panel. No product key is accepted here: the
''' vendor's activation service is not reachable from this copy, so Register Now always refuses
''' and nothing is stored.
''' </summary>
Public Class frmActivation

    Private Sub frmActivation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mode <> "" Then cboMode.Text = Mode
        txtProductKey.Focus()
    End Sub

    Private Sub cmdRegisteredNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegisteredNow.Click
        If txtProductKey.Text = "" Then
            MsgBox("Please enter Product Key.")
            txtProductKey.Focus()
            Exit Sub
        End If
        MsgBox("Invalid Product Key.")
        txtProductKey.Focus()
    End Sub

    Private Sub cmdRegisteredLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegisteredLater.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The login hides itself (Opacity 0) before showing this form; it is shown again here while
    ''' the main menu is not open.
    ''' </summary>
    Private Sub frmActivation_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If MdiShow = False Then
            For Each f As frmLogin2 In Application.OpenForms.OfType(Of frmLogin2)().ToList()
                f.Opacity = 1
            Next
        End If
    End Sub
End Class
