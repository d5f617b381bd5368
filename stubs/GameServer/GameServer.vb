' Stand-in for a game server's remote console (Quake 3 style rcon over UDP), for trying and testing
' this program on this machine. It is no game server: it keeps a small table of server variables.
' Start: GameServer.exe [PORT [PASSWORD]]; port 28960 when none is given. Listens on 127.0.0.1 only.
Module GameServer

    Private ReadOnly variables As New System.Collections.Generic.Dictionary(Of String, String) From {
        {"mapname", "mp_crash"},
        {"sv_hostname", "GameServer stand-in"}}

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 28960)
        Dim password As String = If(args.Length > 1, args(1), "")
        Dim server As New System.Net.Sockets.UdpClient(New System.Net.IPEndPoint(System.Net.IPAddress.Loopback, port))
        Console.WriteLine("Listening on 127.0.0.1:" & port)
        Do
            Dim sender As System.Net.IPEndPoint = Nothing
            Dim packet As Byte() = server.Receive(sender)
            Dim text As String = System.Text.Encoding.ASCII.GetString(packet)
            If packet.Length < 9 OrElse packet(0) <> &HFF OrElse packet(1) <> &HFF OrElse packet(2) <> &HFF OrElse packet(3) <> &HFF _
                OrElse Not text.Substring(4).StartsWith("rcon ") Then Continue Do
            ' "rcon <password> <command>"
            Dim words As String() = text.Substring(9).Split(New Char() {" "c}, 2)
            Dim answer As String
            If words(0) <> password Then
                answer = "Bad rconpassword."
            Else
                answer = Execute(If(words.Length > 1, words(1), ""))
            End If
            Dim reply As Byte() = System.Text.Encoding.ASCII.GetBytes("    print" & vbLf & If(answer = "", "", answer & vbLf))
            For i As Integer = 0 To 3
                reply(i) = &HFF
            Next
            server.Send(reply, reply.Length, sender)
        Loop
    End Sub

    ' The answer to one command, from the table of variables.
    Private Function Execute(ByVal command As String) As String
        Dim words As String() = command.Split(New Char() {" "c}, 2)
        If command = "status" Then Return "map: " & variables("mapname")
        If Not variables.ContainsKey(words(0)) Then Return "Unknown command """ & command & """"
        If words.Length = 1 Then Return """" & words(0) & """ is:""" & variables(words(0)) & """"
        variables(words(0)) = words(1)
        Return ""
    End Function

End Module
