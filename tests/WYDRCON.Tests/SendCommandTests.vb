' Drives the window "main" as a user does, against the game-server stand-in from stubs/ on a port of its own.
Public Class SendCommandTests
    Implements IDisposable

    Private ReadOnly form As New main()
    Private ReadOnly server As System.Diagnostics.Process

    Public Sub New()
        Dim port As Integer = FreePort()
        ' Starts the server on a port found free just before, with the same password the form is
        ' given below.
        Dim start As New System.Diagnostics.ProcessStartInfo(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GameServer.exe"), port & " secret")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        server = System.Diagnostics.Process.Start(start)
        ' Blocks until the server prints its first line, so its socket is bound before any command
        ' is sent.
        server.StandardOutput.ReadLine() ' "Listening on ..."
        form.Show()
        Field("txtGameServerIP").Text = "127.0.0.1"
        Field("txtGameServerPort").Text = port.ToString()
        Field("txtRconPassword").Text = "secret"
    End Sub

    Private Function Field(ByVal name As String) As Control
        ' Searches nested containers too, and throws when no control has that name.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Function Send(ByVal command As String) As String
        Field("txtCommand").Text = command
        ' PerformClick raises Click on this thread before returning, and the response box is read
        ' right after.
        CType(Field("btnSend"), Button).PerformClick()
        Return Field("txtResponse").Text
    End Function

    Private Shared Function FreePort() As Integer
        ' Binding port 0 lets the system choose a free UDP port, which is read back and released.
        Using probe As New System.Net.Sockets.UdpClient(New System.Net.IPEndPoint(System.Net.IPAddress.Loopback, 0))
            Return CType(probe.Client.LocalEndPoint, System.Net.IPEndPoint).Port
        End Using
    End Function

    <Fact>
    Public Sub SetsAVariableAndReadsItBack()
        Send("sv_hostname WYD test")
        ' Expects the reply with its 0xFF and print header gone and each LF shown as CRLF.
        Assert.Equal(vbCrLf & """sv_hostname"" is:""WYD test""" & vbCrLf, Send("sv_hostname"))
        Assert.Equal("Connected", Field("btnSend").Text)
    End Sub

    <Fact>
    Public Sub ShowsTheErrorWhenThePortIsBadOrSilent()
        ' A non-numeric port must come back as a message quoting the text.
        Field("txtGameServerPort").Text = "port"
        Assert.Contains("""port""", Send("status"))
        Assert.Equal("Connect", Field("btnSend").Text)

        ' This socket is bound but never answers, so the send can end only by the receive timeout.
        Using silent As New System.Net.Sockets.UdpClient(New System.Net.IPEndPoint(System.Net.IPAddress.Loopback, 0))
            Field("txtGameServerPort").Text = CType(silent.Client.LocalEndPoint, System.Net.IPEndPoint).Port.ToString()
            Field("txtResponse").Text = ""
            Assert.NotEqual("", Send("status"))
        End Using
        Assert.Equal("Connect", Field("btnSend").Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        ' The server loops forever, so it must be killed.
        server.Kill()
    End Sub
End Class
