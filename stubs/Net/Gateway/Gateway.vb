' Stand-in for the SMS gateway that My.Settings.SMSGateway names (http://127.0.0.1:14380): an HTTP server on
' this machine. It takes the messages sent to /sms/user/urlsms.php and /blank/sms/user/urlsms.php (SendSMS,
' SendSMSToMobile) and answers /sms/user/balance_check.php (BalanceCheck) with the credits the account has
' left. Each account (username) starts with the credits the gateway was started with and pays one credit for
' each mobile number a message goes to; a message it can't pay for is not taken. Each message taken is
' printed, the record of what was sent. Any other path answers 404.
' mono Gateway.exe [address] [credits]   (defaults: http://127.0.0.1:14380/, 100)
Imports System.Net
Imports System.Threading

Namespace Gateway

    Public Class SmsGateway
        Private ReadOnly Listener As New HttpListener
        Private ReadOnly Credits As Integer
        Private ReadOnly Balances As New Dictionary(Of String, Integer)

        Public Sub New(address As String, credits As Integer)
            Listener.Prefixes.Add(address.TrimEnd("/"c) & "/")
            Me.Credits = credits
        End Sub

        Public Sub Start()
            Listener.Start()
            Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Public Sub [Stop]()
            Listener.Close()
        End Sub

        Private Sub Serve()
            While Listener.IsListening
                Try
                    Answer(Listener.GetContext())
                Catch ex As Exception
                    ' The gateway was stopped, or a caller hung up before its answer.
                End Try
            End While
        End Sub

        Private Sub Answer(c As HttpListenerContext)
            Dim q = c.Request.QueryString
            Dim user = If(q("username"), "")
            Dim body = ""
            SyncLock Balances
                If Not Balances.ContainsKey(user) Then Balances(user) = Credits
                Select Case c.Request.Url.AbsolutePath
                    Case "/sms/user/urlsms.php", "/blank/sms/user/urlsms.php"
                        Dim numbers = If(q("dest_mobileno"), "").Split(","c).Count(Function(n) n.Trim() <> "")
                        If numbers > Balances(user) Then
                            body = "Insufficient balance"
                        Else
                            Balances(user) -= numbers
                            Console.WriteLine("SMS from " & user & " to " & q("dest_mobileno") & ": " & q("message"))
                        End If
                    Case "/sms/user/balance_check.php"
                        body = Balances(user).ToString()
                    Case Else
                        c.Response.StatusCode = 404
                End Select
            End SyncLock
            Dim bytes = Text.Encoding.UTF8.GetBytes(body)
            c.Response.OutputStream.Write(bytes, 0, bytes.Length)
            c.Response.Close()
        End Sub
    End Class

    Public Module Program
        Public Sub Main(args As String())
            Dim address = If(args.Length > 0, args(0), "http://127.0.0.1:14380/")
            Dim gateway As New SmsGateway(address, If(args.Length > 1, CInt(args(1)), 100))
            gateway.Start()
            Console.WriteLine("SMS gateway stand-in on " & address)
            Thread.Sleep(Timeout.Infinite)
        End Sub
    End Module
End Namespace
