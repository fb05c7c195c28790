''' <summary>
''' The window of one installed app: shows the page its folder under SettingsPath\apps names, in a
''' browser control whose session lives in SettingsPath\app_data.
''' </summary>
Public Class AppWin
    ''' <summary>
    ''' MelvaTra's settings folder, without a trailing backslash. Shared, so the shutdown code can
    ''' read it after the last window has closed.
    ''' </summary>
    Public Shared ReadOnly SettingsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config"

    ''' <summary>
    ''' The first start's window: the app name is the first command-line argument.
    ''' </summary>
    Public Sub New()
        Me.New(If(My.Application.CommandLineArgs.Count > 0, My.Application.CommandLineArgs(0), ""))
    End Sub

    ''' <summary>
    ''' Opens the app named appName, with spaces sent as %20. Its info.txt holds "file" (the page
    ''' is app.html beside it) or a URL; without info.txt the new tab page is shown.
    ''' </summary>
    Public Sub New(appName As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        appName = appName.Replace("%20", " ")
        Dim appPath As String = SettingsPath & "\apps\" & appName
        Dim link As String
        If Not IO.File.Exists(appPath & "\info.txt") Then
            link = Application.StartupPath & "\newtab\newtab.html"
        Else
            Dim type As String = IO.File.ReadAllText(appPath & "\info.txt")
            If type = "file" Then
                link = appPath & "\app.html"
            Else
                link = type
            End If
        End If
        Text = appName
        Try
            Icon = Icon.FromHandle(New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(appPath & "\image.png"))).GetHicon())
        Catch ex As Exception
            Icon = Icon.FromHandle(My.Resources.applauncher.GetHicon())
        End Try
        WebControl1.Source = New Uri(link)
    End Sub
End Class
