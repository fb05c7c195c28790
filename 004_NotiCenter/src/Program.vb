Module Program
    ''' <summary>
    ''' Der Haupteinstiegspunkt für die Anwendung.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' Blocks until the application context ends its message loop.
        Application.Run(New MyApplicationContext())
        Application.Exit()
    End Sub
End Module
