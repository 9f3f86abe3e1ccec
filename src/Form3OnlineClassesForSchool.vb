''' <summary>
''' A form that takes the address typed in TextBox1 and hands it to one of several viewers. The
''' video player streams it, the picture box loads it as an image, and the shell opens it in its
''' associated program. A separate button picks a local PDF, shows it in the PDF control and records
''' its path in TextboxPath. Each button acts on its own, and errors appear in message boxes instead
''' of propagating. GetPicture downloads an image into memory and decodes it.
''' </summary>
Public Class Form3OnlineClassesForSchool

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' Assigning URL makes the player open that address, and the typed text is used as it is.
        VideoPlayer.URL = TextBox1.Text
        ' Volume ranges from 0 to 100, so this sets full volume.
        VideoPlayer.settings.volume = 100
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Try
            ' Load accepts either a file path or a URL, and an unreachable or non-image source
            ' throws, which is caught below.
            PictureBox1.Load(TextBox1.Text)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Function GetPicture(url As String) As Image
        Try
            url = Trim(url)
            If Not url.ToLower.StartsWith("https://") Then url = "https://" & url
            Dim ms As IO.MemoryStream

            Dim wc = New Net.WebClient
            ' The whole response is buffered in memory so that FromStream gets a seekable stream.
            ms = New IO.MemoryStream(wc.DownloadData(url))
            Return System.Drawing.Image.FromStream(ms)

        Catch ex As Exception
            MessageBox.Show("Error downloading picture " & url & ControlChars.NewLine & ex.Message, "Download Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Callers receive Nothing after a failed download and must check for it.
        Return Nothing
    End Function


    Private Sub cmdYoutube_Click(sender As Object, e As EventArgs) Handles cmdYoutube.Click

    End Sub

    Private Sub cmdWeb_Click(sender As Object, e As EventArgs) Handles cmdWeb.Click
        Try
            ' The text goes to the shell, so a URL opens in the default browser and a file path
            ' opens in its associated program.
            Process.Start(TextBox1.Text)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdPDF_Click(sender As Object, e As EventArgs) Handles cmdPDF.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Filter = "Pdf Files|*.pdf"
        ' Together these make the dialog refuse names that do not exist on disk.
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                TextboxPath.Text = OpenFileDialog1.FileName

                PictureBox1.Visible = True

                AxAcroPDF1.LoadFile(TextboxPath.Text.ToString)
                AxAcroPDF1.src = OpenFileDialog1.FileName.ToString
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try

        End If

    End Sub

    Private Sub Form3OnlineClassesForSchool_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdYoutubeDownload_Click(sender As Object, e As EventArgs) Handles cmdYoutubeDownload.Click

    End Sub
End Class
