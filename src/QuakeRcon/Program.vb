' Launches the program: applies Windows Forms display settings, then runs the main form's message
' loop until that form closes.
Namespace QuakeRcon
Friend NotInheritable Class Program
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Der Haupteinstiegspunkt für die Anwendung.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New Global.WYD_RCON.main())
    End Sub
End Class
End Namespace
