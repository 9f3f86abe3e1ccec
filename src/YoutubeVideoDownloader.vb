Public Class YoutubeVideoDownloader

    Private Sub cmdYoutubeDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYoutubeDownload.Click
        ' Saves what the typed address answers as video.mp4 in the program's folder. Shows the progress dialog,
        ' waits 5000 ms, and overwrites any existing file.
        My.Computer.Network.DownloadFile(TextBox1.Text, _
        Application.StartupPath & "\video.mp4", Nothing, Nothing, True, 5000, True)
    End Sub
End Class
