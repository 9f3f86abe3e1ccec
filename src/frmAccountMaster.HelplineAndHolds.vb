Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer component container is released only when disposing is True, and the base
        ' form's Dispose runs in every case.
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
        ' Var1 is form-wide state, so this path overwrites whatever the previous prompt or video
        ' left there.
        Var1 = Application.StartupPath + "\Files\Video\Account001.wmv"
        If System.IO.File.Exists(Var1) Then
            frmVideo.VideoPlayer.URL = Var1
            ' ShowDialog blocks this form until the video window is closed.
            frmVideo.ShowDialog()
        Else
            MsgBox("Video not available.")
        End If
    End Sub

    ''' <summary>
    ''' Puts the opening bill shown in the dues panel on hold (tblDuesMaster.Holds 'Y'), or releases
    ''' a held one.
    ''' </summary>
    Private Sub cmdHolds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHolds.Click
        lblMsg.Text = ""
        ' A dues id and a bill number are both required before the hold flag is changed.
        If DuesId = "" Or txtInvNo.Text = "" Then
            MsgBox("Please select Bill")
            Exit Sub
        End If
        Dim Holds As String = "Y"
        ' Toggles the flag: a bill already held with 'Y' gets 'N', and any other value gets 'Y'.
        ' The update below also requires the bill's AccountNo to match txtAcNo.
        If RecordExists("select count(DuesId) from tblDuesMaster where DuesId = ? and Holds = 'Y'", DuesId) Then Holds = "N"
        ExecuteWithParameters("Update tblDuesMaster set Holds = ? where DuesId = ? and AccountNo = ?", Holds, DuesId, txtAcNo.Text)
        If Holds = "Y" Then lblMsg.Text = "Bill on hold." Else lblMsg.Text = "Bill released."
    End Sub

End Class
