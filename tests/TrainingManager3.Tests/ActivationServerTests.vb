Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Online activation: Web.ActivateProduct reaches the licence server stand-in through a proxy
''' setting, as a run does, and gets its refusal.
''' </summary>
Public Class ActivationServerTests

    <Fact>
    Public Sub ActivateProduct_ReturnsTheServersRefusal()
        ' Binding to port 0 lets the system choose a free loopback port. Stopping the listener at
        ' once releases that port so the server process can take it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" {1}", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ActivationServer.exe"), port))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim saved As IWebProxy = WebRequest.DefaultWebProxy
        Using server As System.Diagnostics.Process = System.Diagnostics.Process.Start(info)
            Try
                ' ReadLine blocks until the server prints its first line. The test waits for that
                ' line before sending anything.
                server.StandardOutput.ReadLine()
                ' Setting the server as the default proxy sends the request that
                ' Web.ActivateProduct makes to the server, which answers with its refusal text.
                WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
                Dim answer As String = Web.ActivateProduct("ABCD-1234", "user@example.com", "Machine")
                Assert.StartsWith("Activation refused: this server accepts no product key for Training Manager 3", answer)
            Finally
                ' The saved proxy is restored before the server is killed, so later tests do not
                ' route through a port that nothing listens on.
                WebRequest.DefaultWebProxy = saved
                server.Kill()
            End Try
        End Using
    End Sub

End Class
