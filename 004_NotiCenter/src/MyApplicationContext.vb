' Runs a tray-only application that checks every second whether the MelvaTra process has stopped
' responding or has left a non-blank lasterror.txt, and if so shows a warning balloon. Clicking
' the balloon kills all MelvaTra processes and starts melvatra.exe again. A left click on the icon
' opens a NotiLauncher, and the Close menu item exits. InitializeComponent builds the icon before
' the constructor shows it, and exit hides and disposes it.
Imports System.Windows.Forms

Class MyApplicationContext
    Inherits ApplicationContext

    Public TrayIcon As NotifyIcon
    Private timer As New Timer
    Private cmstrip As New ContextMenuStrip
    Private closeitem As New ToolStripMenuItem("Close")

    Public Sub New()
        AddHandler Application.ApplicationExit, AddressOf OnApplicationExit

        InitializeComponent()

        TrayIcon.Visible = True
    End Sub
    Private Sub InitializeComponent()
        timer.Enabled = True
        timer.Interval = 1000
        AddHandler timer.Tick, AddressOf CheckResponding

        TrayIcon = New NotifyIcon
        With TrayIcon
            .BalloonTipIcon = ToolTipIcon.Warning
            .BalloonTipText = "MelvaTra has encountered a fatal error. Click me to revive MelvaTra."
            .BalloonTipTitle = "MelvaTra Crash Handler"
            .Text = "Click to view options"
        End With
        AddHandler closeitem.Click, AddressOf CloseMe
        cmstrip.Items.Add(closeitem)
        TrayIcon.ContextMenuStrip = cmstrip
        TrayIcon.Icon = My.Resources.MelvaTra1
        AddHandler TrayIcon.MouseClick, AddressOf OpenForm
        AddHandler TrayIcon.BalloonTipClicked, AddressOf ReviveMelvaTra
    End Sub
    Private Sub CheckResponding(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Try
                ' Or does not short-circuit, so the file is read even when the process responds.
                ' With no MelvaTra process, index 0 throws, and the catch checks only the file.
                If Not Process.GetProcessesByName("MelvaTra")(0).Responding Or Not String.IsNullOrWhiteSpace(IO.File.ReadAllText(Application.StartupPath & "\lasterror.txt")) Then
                    TrayIcon.ShowBalloonTip(30000)
                End If
            Catch ex As Exception
                If Not String.IsNullOrWhiteSpace(IO.File.ReadAllText(Application.StartupPath & "\lasterror.txt")) Then
                    TrayIcon.ShowBalloonTip(30000)
                End If
            End Try
            ' Emptying the file after each check makes each logged error raise the balloon once.
            ' Errors here, such as a missing file, are swallowed by the outer catch.
            IO.File.WriteAllText(Application.StartupPath & "\lasterror.txt", "")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ReviveMelvaTra()
        For i As Int32 = Process.GetProcessesByName("MelvaTra").Length - 1 To 0 Step -1
            Process.GetProcessesByName("MelvaTra")(i).Kill()
        Next
        Threading.Thread.Sleep(1000)
        Diagnostics.Process.Start(Application.StartupPath & "\melvatra.exe")
    End Sub
    Private Sub OnApplicationExit(ByVal sender As Object,
                                  ByVal e As EventArgs)
        TrayIcon.Visible = False
        TrayIcon.Dispose()
    End Sub
    Public Sub OpenForm(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            With New NotiLauncher
                .Show()
                .BringToFront()
            End With
        End If
    End Sub
    Public Sub CloseMe()
        Application.Exit()
    End Sub
End Class
