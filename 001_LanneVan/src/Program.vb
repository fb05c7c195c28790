' Starts the application as a single instance, forwarding command-line arguments over a named pipe
' to an already running copy. Otherwise it runs the main form on an Awesomium web core and tears
' everything down afterwards. A named mutex decides which role a process takes, and both the mutex
' and pipe names embed the assembly version. Unhandled errors go to two handlers that may email a
' report, exit, or restart. Restarting works through the RestartOnExit flag, which Main reads
' after the form closes.
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Threading
Imports LanneVan.PipesClientTest
Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Module Program


    'Main or CLient Pipe
    Public mutex As Mutex
    <DllImport("user32.dll")> _
    Private Function ShowWindow(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Integer
    End Function
    'Set the focus to the current form
    <DllImport("user32.dll")> _
    Private Function SetForegroundWindow(ByVal hWnd As IntPtr) As Integer
    End Function
    'check is the window iconic(minimized)
    <DllImport("user32.dll")> _
    Private Function IsIconic(ByVal hWnd As IntPtr) As Integer
    End Function
    'constants to control window: 9 - restore window mode
    Private Const SW_RESTORE As Integer = 9

    ''' <summary>
    ''' Set by Restart. Main reads it only after Application.Run returns, and relaunches the
    ''' executable once cleanup is done.
    ''' </summary>
    Public RestartOnExit As Boolean = False

    ''' <summary>
    ''' Must match the name the running instance listens on. Both come from the assembly version
    ''' string.
    ''' </summary>
    Public _pipename As String = "pipe" + My.Application.Info.Version.ToString

    Public Sub Main(ByVal cmdArgs() As String)

        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, AddressOf HandleThreadError
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf HandleError

        ' Forces a full collection each time the message loop goes idle.
        AddHandler Application.Idle, Sub() GC.Collect() 'Garbage Collect

        Try
            ' Starts the companion executable from the startup folder only when no process of that
            ' name is running. Any failure to start it is ignored.
            If Process.GetProcessesByName("noticenter").Length <= 0 Then
                Process.Start(Application.StartupPath + "\noticenter.exe")
            End If
        Catch ex As Exception

        End Try

        Dim Appnew As Boolean
        ' Appnew is True only when this call created the mutex, which makes this process the main
        ' instance. It holds the mutex until shutdown.
        mutex = New Mutex(True, "ab" + My.Application.Info.Version.ToString, Appnew)

        If Appnew Then ' Main App

            'close other process ------------------------------------------------

            If (Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1) Then
                ' Kills every process with this executable's name except the current one, then
                ' waits 500 ms before continuing.
                For i As Integer = 0 To Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length - 1
                    If Not Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)(i).Id = Process.GetCurrentProcess.Id Then
                        Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)(i).Kill()
                    End If
                Next

                System.Threading.Thread.Sleep(500)
            End If
            '--------------------------------------------------------------------

        Else ' Already running! 

            'bringing an existing window in the foreground (works only in Windows Vista and XP+ OS)
            For Each runningProcess As Process In Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
                If Not Process.GetCurrentProcess.Id = runningProcess.Id Then
                    ' The search stops at the first other process without a main window. In that
                    ' case Main exits without forwarding any arguments.
                    If runningProcess.MainWindowHandle = Nothing Then
                        Exit For
                    End If
                    If (IsIconic(runningProcess.MainWindowHandle)) Then
                        ShowWindow(runningProcess.MainWindowHandle, SW_RESTORE)
                    End If
                    'bringing an existing window in the foreground - required for Windows XP OS!
                    SetForegroundWindow(runningProcess.MainWindowHandle)
                    'quit from this process
                    _pipeClient = New PipeClient

                    ' Each argument is sent as its own pipe message, with a 1000 ms connect
                    ' timeout.
                    If cmdArgs.Length > 0 Then
                        For i As Integer = 0 To cmdArgs.Length - 1
                            _pipeClient.Send(cmdArgs(i), _pipename, 1000)
                        Next
                    End If

                    Exit Sub
                End If
            Next

            Exit Sub

        End If

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        AddHandler Awesomium.Core.WebCore.Initialized, AddressOf OnWebCoreInit
        WebCoreInit()

        ' Blocks until the main form closes, which includes the case where Restart closes it.
        Application.Run(MainForm)
        'If SOmething Happens
        Try
            ' Kills leftover Awesomium child processes before the core shuts down, and again
            ' afterwards in case any remain.
            Dim awesoms() As Process = Process.GetProcessesByName("awesomium_process")
            For i As Integer = awesoms.Length - 1 To 0 Step -1
                awesoms(i).Kill()
                awesoms(i).Dispose()
            Next
        Catch ex As Exception
        End Try

        If WebCore.IsInitialized And Not WebCore.IsShuttingDown Then
            WebCore.Shutdown()
        End If

        Try
            Dim awesoms() As Process = Process.GetProcessesByName("awesomium_process")
            For i As Integer = awesoms.Length - 1 To 0 Step -1
                awesoms(i).Kill()
            Next
        Catch ex As Exception
        End Try

        Try
            ' The mutex is released before any relaunch so the new process can acquire it and
            ' become the main instance. Errors here are ignored.
            mutex.ReleaseMutex()
            mutex.Close()
            mutex.Dispose()
        Catch ex As Exception
        End Try

        Thread.Sleep(1000)
        If RestartOnExit Then
            Process.Start(Application.ExecutablePath)
        End If
        Application.Exit()
    End Sub


    Public Sub WebCoreInit()
        ' Returns at once if the core is already initialized, so a second call does nothing.
        If WebCore.IsInitialized Then Exit Sub
        Dim config As New WebConfig()

        'Awesomium configurations

        config.ReduceMemoryUsageOnNavigation = True
        config.RemoteDebuggingPort = 9330
        config.LogLevel = LogLevel.Normal
        config.LogPath = Application.StartupPath + "\render_output.log"
        ' The user agent comes from the saved settings, so it is fixed for the session once the
        ' core starts.
        config.UserAgent = AppSettings.UserAgent
        config.UserScript = "melvatra.doNothing();"
        WebCore.Initialize(config)

    End Sub
    Public Sub OnWebCoreInit()
        ' Runs from the Initialized event subscribed in Main, so the interceptor is set only once
        ' the core exists.
        WebCore.ResourceInterceptor = New CustomResourceHandler()
    End Sub
    Public Sub HandleError(sender As Object, e As UnhandledExceptionEventArgs)
        ' Errors whose text mentions using the same cache are handled by killing every other
        ' process of this executable and returning, with no report, restart or message.
        If CType(e.ExceptionObject, Exception).ToString.Contains("using the same cache") Then
            Thread.Sleep(500)
            For Each myProcess As Process In Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
                If myProcess.Id <> Process.GetCurrentProcess.Id Then
                    myProcess.Kill()
                End If
            Next
            Exit Sub
        End If
        ' A report is emailed only when both the address and password settings are non-blank.
        If Not String.IsNullOrWhiteSpace(AppSettings.EmailAddress) And Not String.IsNullOrWhiteSpace(AppSettings.EmailPassword) Then
            WriteMessage(CType(e.ExceptionObject, Exception).ToString, AppSettings.EmailAddress, AppSettings.EmailPassword)
        End If
        ' A terminating exception triggers Restart. Otherwise the error is only shown.
        If e.IsTerminating Then
            Restart()
        Else
            System.Windows.Forms.MessageBox.Show("Oh no! An error occured!" & vbCrLf & vbCrLf & CType(e.ExceptionObject, Exception).ToString(), "Error Reporter")
        End If
    End Sub

    Public Sub HandleThreadError(sender As Object, e As ThreadExceptionEventArgs)
        If e.Exception.ToString.Contains("using the same cache") Then
            Thread.Sleep(500)
            For Each myProcess As Process In Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
                If myProcess.Id <> Process.GetCurrentProcess.Id Then
                    myProcess.Kill()
                End If
            Next
            Exit Sub
        End If
        If Not String.IsNullOrWhiteSpace(AppSettings.EmailAddress) And Not String.IsNullOrWhiteSpace(AppSettings.EmailPassword) Then
            WriteMessage(e.Exception.ToString(), AppSettings.EmailAddress, AppSettings.EmailPassword)
        End If

        ' Yes restarts through Restart. No saves settings and releases the mutex through ExitApp.
        If System.Windows.Forms.MessageBox.Show("Oh no! An error occured! Would you like to restart? " & vbCrLf & vbCrLf & e.Exception.ToString(), "Error Reporter", MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = DialogResult.Yes Then
            Restart()
        Else
            ExitApp()
        End If
    End Sub
    Public Sub WriteMessage(err As String, ByVal email As String, ByVal pword As String)

        Dim domain() As String = email.Split(New Char() {"@"c})
        Dim domainKey As String = domain(domain.Length - 1)
        Dim mail As New MailMessage()
        mail.From = New MailAddress(email)
        mail.[To].Add("error.reports@mailhost.example")
        mail.Subject = "MelvaTra Error Report"
        mail.Body = err
        Dim smtp As New SmtpClient()
        smtp.Port = 587

        Select Case domainKey

            Case "gmail.com"
                smtp.Host = "smtp.gmail.com"
                smtp.Port = 25
            Case "yahoo.com"
                smtp.Host = "smtp.mail.yahoo.com"
                smtp.Port = 587

                'for Configuration for Hotmail
            Case "hotmail.com"
                smtp.Host = "smtp.live.com"
                smtp.Port = 587

            Case "live.com"
                smtp.Host = "smtp.live.com"
                smtp.Port = 587

                'for Configuration for Outlook.com

            Case "outlook.com"
                smtp.Host = "smtp.live.com"
                smtp.Port = 587

                'for Configuration for AOL mail
            Case "aol.com"
                smtp.Host = "smtp.aol.com"
                smtp.Port = 465
                Return
            Case "charter.net"
                smtp.Host = "smtp.charter.net"
                smtp.Port = 25

                'for Configuration for Comcast
            Case "comcast.net"
                smtp.Host = "smtp.comcast.net"
                smtp.Port = 587

            ' Unlisted domains return here, so no report is sent for them.
            Case Else
                Return

        End Select
        smtp.UseDefaultCredentials = False
        smtp.Credentials = New Net.NetworkCredential(email, pword)
        smtp.EnableSsl = True
        ' The send waits up to 10 seconds, and failures of the send are swallowed.
        Try
            smtp.Timeout = 10000
            smtp.Send(mail)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Saves settings, sets RestartOnExit and closes the main form. That ends Application.Run in
    ''' Main and lets its cleanup relaunch the executable.
    ''' </summary>
    Public Sub Restart()
        AppSettings.Save()
        RestartOnExit = True
        MainForm.GetMainformHook().Close()

    End Sub
    ''' <summary>
    ''' Saves settings and releases the mutex, so another process can become the main instance.
    ''' </summary>
    Public Sub ExitApp()
        AppSettings.Save()
        Try
            If WebCore.IsInitialized And Not WebCore.IsShuttingDown Then

            End If
        Catch ex As Exception
            'probably in the designer
        End Try


        _pipeClient = Nothing
        mutex.ReleaseMutex()
    End Sub


    Public _pipeClient As PipesClientTest.PipeClient


    Public Class CustomResourceHandler
        Implements IResourceInterceptor


        Public Function OnFilterNavigation(request As NavigationRequest) As Boolean Implements IResourceInterceptor.OnFilterNavigation
            If request.Url.ToString.StartsWith("ftp://") Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Returning Nothing leaves every request to the core's default handling.
        ''' </summary>
        Public Function OnRequest(request As ResourceRequest) As ResourceResponse Implements IResourceInterceptor.OnRequest
            Return Nothing
        End Function

    End Class

End Module
