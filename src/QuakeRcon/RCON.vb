Namespace QuakeRcon
''' <summary>
''' Quake 3 style remote console: one command out, one reply back, over UDP.
''' </summary>
Friend Class RCON
    ' A silent server must not hang the window.
    Private Const ReceiveTimeout As Integer = 5000

    ''' <summary>
    ''' Sends "rcon password command" behind four 0xFF bytes and returns the reply as ASCII,
    ''' so that its four leading 0xFF bytes read "????". Throws when the server can't be reached or doesn't answer.
    ''' </summary>
    Public Function sendCommand(ByVal rconCommand As String, ByVal gameServerIP As String, ByVal password As String, ByVal gameServerPort As Integer) As String
        Dim client As New System.Net.Sockets.UdpClient()
        Try
            client.Client.ReceiveTimeout = ReceiveTimeout
            client.Connect(gameServerIP, gameServerPort)
            Dim text As Byte() = System.Text.Encoding.ASCII.GetBytes("rcon " & password & " " & rconCommand)
            Dim packet(text.Length + 3) As Byte
            For i As Integer = 0 To 3
                packet(i) = &HFF
            Next
            text.CopyTo(packet, 4)
            client.Send(packet, packet.Length)
            Dim sender As System.Net.IPEndPoint = Nothing
            Return System.Text.Encoding.ASCII.GetString(client.Receive(sender))
        Finally
            client.Close()
        End Try
    End Function
End Class
End Namespace
