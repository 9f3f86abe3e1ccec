Imports System.Net
Imports System.IO
Public Class frmGSTFilling


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmGSTFilling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        ' Dropping the list open as soon as the combo box gains focus lets the user choose a
        ' source without clicking its arrow.
        cboDetailsFrom.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Builds the OTP request URL by joining the credential variables into the query string, reads
    ''' the whole response into strWords as text, then assigns four more request URLs; only the
    ''' first URL is ever requested.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Dim aspid As String = "YOUR_ASP_ID"
        Dim pswd As String = "YOUR_PASSWORD"
        Dim gstin As String = "00AAAAA0000A1Z0"

        Dim uname As String = "demo.user"

        Dim client As WebClient = Nothing
        Dim dataStream As Stream = Nothing
        Dim str1 As StreamReader = Nothing
        Dim strWords As String
        'OTPREQUEST
        Var1 = "https://api.taxprogsp.co.in/taxpayerapi/dec/v1.0/authenticate?action=OTPREQUEST&aspid=" & aspid & "&password=" & pswd & "&gstin=" & gstin & "&username=" & uname

        Try
            client = New WebClient
            ' OpenRead sends a blocking GET request, so the form stops responding until the server
            ' replies; any network or HTTP error leaves the handler after the Finally block runs.
            dataStream = client.OpenRead(Var1)
            str1 = New StreamReader(dataStream)
            strWords = str1.ReadToEnd
        Finally
            ' Each object is closed only if it was created, so a failure at any step still
            ' releases what was already opened.
            If dataStream IsNot Nothing Then dataStream.Close()
            If str1 IsNot Nothing Then str1.Close()
            If client IsNot Nothing Then client.Dispose()
        End Try

        'AUTHTOKEN
        Var2 = "https://api.taxprogsp.co.in/taxpayerapi/dec/v1.0/authenticate?action=AUTHTOKEN&aspid=" & aspid & "&password=" & pswd & "&gstin=" & gstin & "&username=" & uname & "&OTP=575757"


        ' These URLs carry fixed query values instead of the variables above, and they are only
        ' assigned here, never sent.
        Var3 = "https://api.taxprogsp.co.in/taxpayerapi/dec/v0.3/returns/gstr2a?action=B2B&aspid=*******&password=******&gstin=27AAAAA0000A1Z5&username=sample.user1&authtoken=YOUR_AUTH_TOKEN&ret_period=082017"
        Var4 = "http://api.taxprogsp.co.in/taxpayerapi/dec/v0.3/ledgers?action=CASH&aspid=*******&password=******&gstin=&username=&authtoken=YOUR_AUTH_TOKEN&fr_dt=24-04-2018&to_dt=15-05-2018"
        Var5 = "http://testapi.taxprogsp.co.in/taxpayerapi/dec/v1.1/returns/gstr1?action=RETSAVE&aspid=*******&password=******&gstin=27AAAAA0000A1Z5&username=sample.user1&authtoken=YOUR_AUTH_TOKEN&ret_period=022018"

    End Sub
End Class
