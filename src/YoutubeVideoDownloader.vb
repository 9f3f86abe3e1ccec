Public Class YoutubeVideoDownloader

    Private Sub cmdYoutubeDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYoutubeDownload.Click
        ' Shows the progress dialog, waits 5000 ms, and overwrites any existing file.
        My.Computer.Network.DownloadFile("https://www.youtube.com/watch?v=xKx_80QM2LU", _
        "F:\video.mp4", Nothing, Nothing, True, 5000, True)
    End Sub
End Class
