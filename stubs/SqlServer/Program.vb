' Stand-in for the vendor's SQL Server (see TdsServer.vb): the program that serves it.
' mono SqlServer.exe [port] [data folder]   (defaults: 14330, Data beside this program)
Imports System.Threading

Namespace SqlServer

    Public Module Program
        Public Sub Main(ByVal args As String())
            Dim port As Integer = 14330
            Dim dataDir = Path.Combine(Path.GetDirectoryName(GetType(TdsServer).Assembly.Location), "Data")
            If args.Length > 0 Then port = CInt(args(0))
            If args.Length > 1 Then dataDir = args(1)
            Dim server As New TdsServer(port, dataDir)
            server.Start()
            Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & port & ", catalogs in " & dataDir)
            Thread.Sleep(Timeout.Infinite)
        End Sub
    End Module
End Namespace
