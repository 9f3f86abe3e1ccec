' My.Computer.Network for Mono: the framework's (Microsoft.VisualBasic.Devices.Network), but for
' UploadFile and DownloadFile with showUI True. Mono's Microsoft.VisualBasic builds their progress
' dialog (MyProgressDialog) without its controls, since its constructor never calls
' InitializeComponent, so the transfer throws NullReferenceException before it starts. Here the
' same transfer runs without the dialog: same file, same address, same credentials, time-out and
' overwrite; its errors are thrown as .NET's are.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly m_Network As New MyNetwork

        Public Shadows ReadOnly Property Network As MyNetwork
            Get
                Return m_Network
            End Get
        End Property
    End Class

    Friend Class MyNetwork
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        Public Shadows Sub UploadFile(ByVal sourceFileName As String, ByVal address As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer)
            MyBase.UploadFile(sourceFileName, address, userName, password, False, connectionTimeout)
        End Sub

        Public Shadows Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class
End Namespace
