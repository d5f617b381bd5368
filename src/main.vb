''' <summary>
''' Sends the typed command to the game server through a new RCON client on each click, converting
''' bare line feeds to Windows line breaks for display; a reply containing the print marker has it
''' removed and relabels the button as Connected.
''' </summary>
Public Class main

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' A bad port or a failed send shows its error under "Server responses".
        On Error GoTo Failed
        Dim rcon As New QuakeRcon.RCON
        Dim response As String = rcon.sendCommand(txtCommand.Text, txtGameServerIP.Text, txtRconPassword.Text, CInt(txtGameServerPort.Text))
        response = response.Replace(vbLf, vbNewLine)
        txtResponse.Text = response
        If txtResponse.Text.Contains("????print") Then
            txtResponse.Text = txtResponse.Text.Replace("????print", "")
            btnSend.Text = "Connected"
        End If
        Exit Sub
Failed:
        txtResponse.Text = Err.Description
    End Sub

End Class
