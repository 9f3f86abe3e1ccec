Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub PicHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicHelpline.Click
        FAQPage = "Account Master"
        frmFAQ.MdiParent = MDIForm2
        frmFAQ.Show()
    End Sub

    Private Sub PicVideoHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicVideoHelpline.Click
        Var1 = Application.StartupPath + "\Files\Video\Account001.wmv"
        If System.IO.File.Exists(Var1) Then
            frmVideo.VideoPlayer.URL = Var1
            frmVideo.ShowDialog()
        Else
            MsgBox("Video not available.")
        End If
    End Sub

End Class
