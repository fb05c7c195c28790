' Shows one download as a row in a list and runs the download itself. DownloadThread starts an
' asynchronous WebClient transfer as soon as it is built, adds itself to
' AppSettings.ActiveDownloads, and raises ProgressChanged, Completed and Canceled. DownloadPanel
' either listens to a live DownloadThread through its WithEvents field or shows a finished entry
' from a path and URL. On completion the thread moves itself from ActiveDownloads to the Downloads
' history and saves the settings.
Imports System.IO
Imports System.Drawing
Imports System.Net

Public Class DownloadPanel

    Private Sub DownloadPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Draws a one-pixel silver separator along the bottom row so stacked panels look divided.
        e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

#Region "Download thread variables"
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach when this field is assigned. It
    ''' stays Nothing for panels built from a path and URL.
    ''' </summary>
    Public WithEvents MyDownloadItem As DownloadThread

    Public myfpath As String
    Public myurl As String
#End Region

    Public Sub New(ByVal dthread As DownloadThread)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        MyDownloadItem = dthread
        myfpath = MyDownloadItem.FilePath
        myurl = MyDownloadItem.URL
        ' Shows only the file name after the last backslash. With no backslash, LastIndexOf gives
        ' -1, so the whole path is shown.
        Label1.Text = MyDownloadItem.FilePath.Substring(MyDownloadItem.FilePath.LastIndexOf("\") + 1)
        Try
            PictureBox1.Image = Drawing.Icon.ExtractAssociatedIcon(myfpath).ToBitmap
        Catch ex As Exception
            ' Falls back to a bundled icon when no icon can be read for the path, for example
            ' because the file does not exist yet.
            PictureBox1.Image = My.Resources.file4
        End Try
    End Sub

    ''' <summary>
    ''' Builds a panel for a finished history entry, with no thread attached, so Open and ShowFolder
    ''' are shown at once and the cancel button is hidden.
    ''' </summary>
    Public Sub New(ByVal fpath As String, ByVal url As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        myfpath = fpath
        myurl = url
        Label1.Text = myfpath.Substring(myfpath.LastIndexOf("\") + 1)
        Label2.Text = url
        CustomProgressBar1.Progress = 0
        CustomProgressBar1.ProgressColor = Color.DodgerBlue
        PictureBox4.Visible = False
        Try
            PictureBox1.Image = Drawing.Icon.ExtractAssociatedIcon(myfpath).ToBitmap
        Catch ex As Exception
            PictureBox1.Image = My.Resources.file4
        End Try
        Open.Visible = True
        ShowFolder.Visible = True
    End Sub

    Private Sub MyDownloadItem_Canceled() Handles MyDownloadItem.Canceled
        CustomProgressBar1.ProgressColor = Color.Red
    End Sub

    Private Sub MyDownloadItem_Completed() Handles MyDownloadItem.Completed
        CustomProgressBar1.Progress = 100
        CustomProgressBar1.ProgressColor = Color.DodgerBlue
        Open.Visible = True
        ShowFolder.Visible = True
    End Sub

    Private Sub MyDownloadItem_ProgressChanged() Handles MyDownloadItem.ProgressChanged
        CustomProgressBar1.Progress = MyDownloadItem.Progress
        ' Skips the estimate until time and progress are both positive, which keeps the divisions
        ' below from dividing by zero.
        If Not (MyDownloadItem.TimeSoFar <= 0 Or MyDownloadItem.Progress <= 0) Then
            Dim time_per_percentage As Double = MyDownloadItem.TimeSoFar / MyDownloadItem.Progress
            Dim percent_remaining As Long = 100 - MyDownloadItem.Progress
            Dim time_remaining As Long = time_per_percentage * percent_remaining
            ' Example: TimeSoFar 30000 ms at 25% gives 1200 ms per percent, times 75 remaining =
            ' 90000 ms = 90 s. That falls in the minutes branch, where 90/60 = 1.5 rounds to 2 on
            ' conversion to Integer.
            Dim seconds_remaining As Long = CInt(time_remaining / 1000)
            Dim time_remaining_fordisplay As String
            If seconds_remaining > 3600 Then
                Dim hours_remaining As Integer = seconds_remaining / 3600
                time_remaining_fordisplay = hours_remaining.ToString & " hours remaining, "
            ElseIf seconds_remaining > 60 Then
                Dim mins_remaining As Integer = seconds_remaining / 60
                time_remaining_fordisplay = mins_remaining.ToString & " minutes remaining, "
            Else
                time_remaining_fordisplay = seconds_remaining.ToString & " seconds remaining, "
            End If
            Label2.Text = time_remaining_fordisplay
            ' Bytes per second from the total received over the elapsed seconds. For example,
            ' 3072000 bytes in 30 s gives 102400, shown as "100 kb/s".
            Dim speed As Long = (MyDownloadItem.DownloadedSize / (MyDownloadItem.TimeSoFar / 1000))
            If speed > 1024000 Then
                Label2.Text &= Math.Round(speed / 1024000, 1).ToString & " mb/s"
            ElseIf speed > 1024 Then
                Label2.Text &= Math.Round(speed / 1024, 1).ToString & " kb/s"
            Else
                Label2.Text &= Math.Round(speed, 1).ToString & "bytes/s"
            End If
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox4.Click
        ' History panels have no thread. Cancelling also applies only while the download is still
        ' active.
        If Not MyDownloadItem Is Nothing Then
            If MyDownloadItem.DownloadState = DownloadThread.DState.Active Then MyDownloadItem.CancelDownload()
        End If
    End Sub

    Private Sub Open_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Open.Click
        Try
            Process.Start(myfpath)
        Catch ex As Exception
            MainForm.NotifyUser("Could not open file!", System.Drawing.SystemIcons.Information.ToBitmap, Nothing, "", Nothing)
        End Try
    End Sub

    Private Sub ShowFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowFolder.Click
        Try
            ' The /select switch makes Explorer open the containing folder with the file
            ' highlighted. The quotes keep paths with spaces intact.
            Process.Start("explorer.exe", "/select,""" & myfpath & """")
        Catch ex As Exception
            MainForm.NotifyUser("Could not open file folder!", System.Drawing.SystemIcons.Information.ToBitmap, Nothing, "", Nothing)
        End Try
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label2.Click
        ' The DownloadThread constructor starts the transfer and registers it, so creating it is
        ' enough. The target name is the text after the last slash, saved in the downloads folder.
        Dim dthread As New DownloadThread(Label2.Text, AppSettings.DownloadsPath & "\" & Label2.Text.Substring(Label2.Text.LastIndexOf("/") + 1))
    End Sub

End Class

Public Class DownloadThread
    Public FilePath As String
    Public URL As String
    Dim wc As WebClient
    ''' <summary>
    ''' Starts when the object is built, just before the transfer begins, so elapsed time covers the
    ''' whole download.
    ''' </summary>
    Dim sw As Stopwatch = Stopwatch.StartNew()
    Public Progress As Integer
    Public FileSize As Short
    Public DownloadedSize As Integer
    Public TimeSoFar As Integer

    Public Sub New(ByVal urladd As String, ByVal path As String)
        FilePath = path
        URL = urladd

        wc = New WebClient
        AddHandler wc.DownloadProgressChanged, AddressOf OnProgressChanged
        AddHandler wc.DownloadFileCompleted, AddressOf OnDownloadComplete
        wc.DownloadFileAsync(New Uri(URL), FilePath)
        AppSettings.ActiveDownloads.Insert(0, Me)

    End Sub

    Private Sub OnProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ' If a conversion below fails, for example BytesReceived being too large for Integer, that
        ' line is skipped and the event is still raised with the earlier values.
        On Error Resume Next
        Progress = e.ProgressPercentage
        TimeSoFar = sw.ElapsedMilliseconds
        DownloadedSize = CType(e.BytesReceived, Integer)
        RaiseEvent ProgressChanged()
    End Sub

    Public Event ProgressChanged()
    Public Event Completed()
    Public Event Canceled()
    Enum DState
        Active
        Complete
        Canceled
    End Enum

    Private _dstate As DState = DState.Active
    Public Property DownloadState() As DState
        Get
            Return _dstate
        End Get
        Set(ByVal value As DState)
            _dstate = value
        End Set
    End Property

    Public Sub CancelDownload()
        wc.CancelAsync()
        DownloadState = DState.Canceled
        RaiseEvent Canceled()
        ' Detaching the handlers means a completion event raised after this point never reaches
        ' OnDownloadComplete. A canceled download therefore is not written to the Downloads
        ' history.
        Dispose()
        AppSettings.ActiveDownloads.Remove(Me)
    End Sub

    Private Sub OnDownloadComplete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        DownloadState = DState.Complete
        RaiseEvent Completed()
        Dispose()
        Try
            AppSettings.ActiveDownloads.Remove(Me)
            ' History entries are stored newest first as "path|url". Any error in this bookkeeping
            ' is swallowed.
            AppSettings.Downloads.Insert(0, FilePath & "|" & URL)
            AppSettings.Save()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Dispose()
        RemoveHandler wc.DownloadProgressChanged, AddressOf OnProgressChanged
        RemoveHandler wc.DownloadFileCompleted, AddressOf OnDownloadComplete
        wc.Dispose()
    End Sub

End Class
