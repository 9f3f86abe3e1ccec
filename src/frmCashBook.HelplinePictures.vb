Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        ' Refresh reruns the form's Load handler with the click's arguments, so everything Load
        ' sets up is done again.
        Call frmCashBook_Load(Me, e)
    End Sub

    Private Sub PicHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicHelpline.Click
        FAQPage = "Cash Book"
        frmFAQ.MdiParent = MDIForm2
        frmFAQ.Show()
    End Sub

    Private Sub PicVideoHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicVideoHelpline.Click
        Var1 = Application.StartupPath + "\Files\Video\CashBook001.wmv"
        ' The player opens only when the video file exists under the startup folder. Otherwise a
        ' message is shown.
        If System.IO.File.Exists(Var1) Then
            frmVideo.VideoPlayer.URL = Var1
            ' ShowDialog keeps this form blocked until the video window is closed.
            frmVideo.ShowDialog()
        Else
            MsgBox("Video not available.")
        End If
    End Sub

End Class
