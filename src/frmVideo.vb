''' <summary>
''' Sets VideoPlayer to full volume on load; on exit, points it at a clip under the startup folder,
''' then closes and disposes the form.
''' </summary>
Public Class frmVideo

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VideoPlayer.URL = Application.StartupPath + "\Files\Video\Thanks.wmv"
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmVideo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VideoPlayer.settings.volume = 100
    End Sub

End Class
