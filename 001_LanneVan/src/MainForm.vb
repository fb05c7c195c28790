Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' The browser window. Program runs the VB default instance, so MainForm.X, My.Forms.MainForm and
''' the shown window are one object on the UI thread. Other threads reach the window through
''' GetMainformHook, because each thread has its own default instance.
''' </summary>
Public Class MainForm

    Public MyNotifications As New List(Of Notification)
    ''' <summary>Closed tabs as "title|url".</summary>
    Public RecentTabURLs As New List(Of String)
    ''' <summary>Hosts whose WOT warning the user overrode.</summary>
    Public AllowList As New List(Of String)
    Public BrowserStorage As New Dictionary(Of String, Dictionary(Of String, String))
    Public ExtensionForm As LanneVan.ExtensionForm
    ''' <summary>Dimming form that owns the MessageBox dialogs.</summary>
    Public backform As Form
    Public rs As Resizer
    Public isShuttingDownMainForm As Boolean = False
    Public Shared IsNeedingUpdate As Boolean = False
    Private MyMenu As LanneVan.Menu
    Private WithEvents Pipe As New PipeServer

    ' The update host serves the newest version number as text, and the setup beside it.
    Private Const UpdateURL As String = "http://site.example/files/version.txt"
    Private Const SetupURL As String = "http://site.example/files/melvatrasetup.exe"

    Public Enum FormStateType
        Normal
        Maximized
        FullScreen
    End Enum

    <StructLayout(LayoutKind.Sequential)>
    Public Structure MARGINS
        Public leftWidth As Integer
        Public rightWidth As Integer
        Public topHeight As Integer
        Public bottomHeight As Integer
    End Structure

    Public Sub New()
        InitializeComponent()
        ' The strip sits in the form's 30 px top padding, 34 px in, where NewTab leaves the gap in
        ' its top line.
        TabControl1.TabStrip = New TabStrip(TabControl1)
        TabControl1.TabStrip.BackColor = Color.Transparent
        TabControl1.TabStrip.Location = New Point(34, 0)
        TabControl1.TabStrip.Size = New Size(ClientSize.Width - 34, 30)
        TabControl1.TabStrip.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Controls.Add(TabControl1.TabStrip)
        AddHandler TabControl1.TabStrip.SizeChanged, Sub() TabControl1.TabStrip.ResizeAllTabs()
    End Sub

    Public Shared Function GetMainformHook() As MainForm
        Dim f As MainForm = CType(Application.OpenForms("MainForm"), MainForm)
        If f Is Nothing Then f = My.Forms.MainForm
        Return f
    End Function

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AppSettings.Load()
        GetThemes()
        rs = New Resizer With {.StartPosition = FormStartPosition.Manual, .Owner = Me}
        backform = New Form With {.FormBorderStyle = FormBorderStyle.None, .BackColor = Color.Black, .Opacity = 0.5, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual}
        ExtensionForm = New LanneVan.ExtensionForm
        MyMenu = New LanneVan.Menu With {.StartPosition = FormStartPosition.Manual}
        If AppSettings.RestoreSession Then
            TabControl1.RestoreSession()
        Else
            TabControl1.AddTab(AppSettings.HomePage, True)
            ' RestoreSession queues the update check itself.
            ThreadPool.QueueUserWorkItem(AddressOf CheckForUpdates)
        End If
        ' Each command-line argument is a URL (app shortcuts pass one).
        For Each url As String In My.Application.CommandLineArgs
            TabControl1.AddTab(url, True)
        Next
        ' A later start sends its arguments here, one message per URL (Program.Main).
        Pipe.Listen(Program._pipename)
        ' The wizard shows once; the closing save keeps FirstTime off.
        If AppSettings.FirstTime Then
            AppSettings.FirstTime = False
            Dim w As New Welcome
            w.Show(Me)
        End If
    End Sub

    Private Sub Pipe_PipeMessage(ByVal Reply As String) Handles Pipe.PipeMessage
        ' The pipe reads on a worker thread; the tab opens on the window's thread.
        BeginInvoke(New Action(Sub() TabControl1.AddTab(Reply, True)))
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        isShuttingDownMainForm = True
        ' SaveSession also saves the settings.
        TabControl1.SaveSession()
    End Sub

#Region "Notifications"
    Public Shared Sub NotifyUser(ByVal text As String, ByVal img As Image, Optional ByVal action As Action = Nothing, Optional ByVal buttonText As String = "", Optional ByVal tab As NewTab = Nothing)
        Dim mf As MainForm = GetMainformHook()
        ' Worker threads (the extension scan, for one) hand the notice to the window's thread.
        If mf.InvokeRequired Then
            mf.BeginInvoke(New Action(Sub() NotifyUser(text, img, action, buttonText, tab)))
            Exit Sub
        End If
        mf.AddNotification(New Notification(text, img, action, buttonText, tab))
    End Sub

    ''' <summary>
    ''' The argument comes before the button text here, the other way round from Notification's
    ''' constructor.
    ''' </summary>
    Public Shared Sub NotifyUserWithArgument(ByVal text As String, ByVal img As Image, ByVal action As Action(Of Object), ByVal arg As String, ByVal buttonText As String, Optional ByVal tab As NewTab = Nothing)
        Dim mf As MainForm = GetMainformHook()
        If mf.InvokeRequired Then
            mf.BeginInvoke(New Action(Sub() NotifyUserWithArgument(text, img, action, arg, buttonText, tab)))
            Exit Sub
        End If
        mf.AddNotification(New Notification(text, img, action, buttonText, arg, tab))
    End Sub

    Private Sub AddNotification(ByVal n As Notification)
        MyNotifications.Add(n)
        n.Show()
        ' The notification centre (noticenter.exe) lists notifications.ini: "text:date" entries
        ' joined by "|", so neither character may stay in the text.
        Try
            Dim ini As String = AppSettings.AddonBasePath & "\notifications.ini"
            Dim entry As String = n.Label1.Text.Replace("|", "").Replace(":", "") & ":" & Date.Now.ToShortDateString()
            If File.Exists(ini) AndAlso File.ReadAllText(ini) <> "" Then entry = "|" & entry
            File.AppendAllText(ini, entry)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The notification centre watches lasterror.txt and offers to restart the browser while it
    ''' holds text.
    ''' </summary>
    Public Sub ShowErrorNoti(ByVal err As String)
        Try
            File.WriteAllText(Application.StartupPath & "\lasterror.txt", err)
        Catch ex As Exception
        End Try
        NotifyUser("Oh no! An error occured! " & err.Split(New Char() {ChrW(13), ChrW(10)})(0), SystemIcons.Error.ToBitmap)
    End Sub
#End Region

#Region "Window"
    Public ReadOnly Property FormState As FormStateType
        Get
            If WindowState = FormWindowState.Maximized Then Return FormStateType.Maximized
            Return FormStateType.Normal
        End Get
    End Property

    ''' <summary>Shows the grip at the window's bottom-right corner.</summary>
    Public Sub ShowResizer()
        rs.Location = New Point(Location.X + Width - 7, Location.Y + Height - 7)
        rs.Show()
        rs.BringToFront()
    End Sub

    ''' <summary>screenPoint is under the menu button, at the tab's left edge.</summary>
    Public Sub ShowMenu(ByVal tab As NewTab, ByVal screenPoint As Point)
        MyMenu.CurrentTab = tab
        MyMenu.Location = screenPoint
        MyMenu.Show()
        MyMenu.Activate()
    End Sub

    Public Sub ShowPGInfo(ByVal tab As NewTab)
        MessageBox.ShowMessage("Page info", tab.SecurityString & vbCrLf & tab.ContentString & vbCrLf & "You have visited this page " & tab.VisitedCount & " time(s).", tab.pginfo.Image, Me)
    End Sub

    ''' <summary>
    ''' Applies the theme named by ThemePath (themes\name\color.abtxt, type.abtxt, image.jpg) with
    ''' AddTheme's preview mapping; "default" or a folder without color.abtxt gives the defaults.
    ''' </summary>
    Public Sub GetThemes()
        ' The default theme is a folder like the others, so the Themes window lists and shows it.
        Dim defaultFolder As String = AppSettings.AddonBasePath & "\themes\default"
        If Not File.Exists(defaultFolder & "\image.jpg") Then
            Directory.CreateDirectory(defaultFolder)
            File.WriteAllText(defaultFolder & "\color.abtxt", ColorTranslator.ToHtml(Color.DodgerBlue))
            File.WriteAllText(defaultFolder & "\type.abtxt", "Light")
            Using fs As New FileStream(defaultFolder & "\image.jpg", FileMode.Create)
                My.Resources.melvatrabg.Save(fs, Imaging.ImageFormat.Jpeg)
            End Using
        End If
        Dim folder As String = AppSettings.AddonBasePath & "\themes\" & AppSettings.ThemePath
        Dim bg As Image = My.Resources.melvatrabg
        If AppSettings.ThemePath <> "default" AndAlso File.Exists(folder & "\color.abtxt") Then
            AppSettings.WindowColor = ColorTranslator.FromHtml(File.ReadAllText(folder & "\color.abtxt").Trim)
            If File.Exists(folder & "\type.abtxt") AndAlso File.ReadAllText(folder & "\type.abtxt").Trim = "Dark" Then
                AppSettings.TabColor = ColorTranslator.FromHtml("#212121")
                AppSettings.ThemeText = Color.White
            Else
                AppSettings.TabColor = Color.WhiteSmoke
                AppSettings.ThemeText = Color.Black
            End If
            AppSettings.BackgroundTabColor = Functions.AvgColor(AppSettings.WindowColor)
            If File.Exists(folder & "\image.jpg") Then bg = Functions.ImageFromFile(folder & "\image.jpg")
        Else
            AppSettings.WindowColor = Color.DodgerBlue
            AppSettings.TabColor = Color.WhiteSmoke
            AppSettings.BackgroundTabColor = SystemColors.Control
            AppSettings.ThemeText = Color.Black
        End If
        BackColor = AppSettings.WindowColor
        ' "Use theme image as window frame" (Settings).
        BackgroundImage = If(AppSettings.UseThemeBackgroundImage, bg, Nothing)
        ' The new tab page shows the theme image as its background.
        Try
            Using fs As New FileStream(Application.StartupPath & "\newtab\images\melvatrabg.jpg", FileMode.Create)
                bg.Save(fs, Imaging.ImageFormat.Jpeg)
            End Using
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Files, downloads, updates"
    ''' <summary>The file viewer passes a file or folder path with "/" separators.</summary>
    Public Sub deletefile(ByVal path As Object)
        Dim p As String = path.ToString.Replace("/", "\")
        Try
            If Directory.Exists(p) Then
                Directory.Delete(p, True)
            Else
                File.Delete(p)
            End If
            CType(TabControl1.SelectedTab.AttachedControl, NewTab).UpdateFileViewer()
        Catch ex As Exception
            NotifyUser("The file could not be deleted! ", SystemIcons.Information.ToBitmap)
        End Try
    End Sub

    ''' <summary>Downloads into DownloadsPath, or where the user says when AskForDownload is set.</summary>
    Sub StartDownload(ByVal url As String)
        Dim path As String = AppSettings.DownloadsPath & "\" & url.Substring(url.LastIndexOf("/") + 1)
        If AppSettings.AskForDownload Then
            Dim sfd As New SaveFileDialog
            sfd.FileName = path
            If sfd.ShowDialog(Me) = DialogResult.Cancel Then Exit Sub
            path = sfd.FileName
        End If
        DownloadBar.BackColor = Functions.AvgColor(Functions.AvgColor(BackColor))
        DownloadBar.Controls.Add(New DownloadInstance(New DownloadThread(url, path)))
        DownloadBar.Visible = True
    End Sub

    ''' <summary>DownloadInstance calls this when its last row goes.</summary>
    Public Sub CloseAnimateDBar()
        DownloadBar.Visible = False
    End Sub

    ''' <summary>
    ''' Runs on the thread pool (TabControl.RestoreSession). An unreachable host or an unreadable
    ''' answer means no update.
    ''' </summary>
    Public Shared Sub CheckForUpdates(ByVal state As Object)
        Try
            Using wc As New WebClient
                IsNeedingUpdate = New Version(wc.DownloadString(UpdateURL).Trim) > My.Application.Info.Version
            End Using
        Catch ex As Exception
            IsNeedingUpdate = False
        End Try
    End Sub

    ''' <summary>Downloads the setup in the download bar; it offers "Open file..." when done.</summary>
    Public Sub UpdateMelvaTra()
        StartDownload(SetupURL)
    End Sub
#End Region

End Class
