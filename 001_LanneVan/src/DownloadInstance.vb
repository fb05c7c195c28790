' Shows one download as a row control that displays its file name, icon, percentage and transfer
' speed, and offers cancel, open and show-in-folder actions. A DownloadThread is passed to the
' constructor and held in a WithEvents field, so its ProgressChanged, Completed and Canceled
' events drive the row's display. On completion or cancellation the user is notified through
' MainForm. When the last row is canceled, the row removes itself from its parent and asks
' MainForm to close its bar.
#Region " Imports "

Imports System.Drawing.Drawing2D

#End Region

Public Class DownloadInstance

    ''' <summary>
    ''' Because this is declared WithEvents, the Handles clauses below follow whatever object is
    ''' assigned here; Nothing disconnects them.
    ''' </summary>
    Public WithEvents MyDownload As DownloadThread

#Region " Private Functions / Subs "

    ''' <summary>
    ''' With no download attached, the row can only show "Error!".
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        MyDownload = Nothing
        progress.TextDisplayed = "Error!"
    End Sub

    Public Sub New(ByVal ditem As DownloadThread)
        InitializeComponent()
        MyDownload = ditem
        ' The name is the text after the last backslash; a path with none gives LastIndexOf = -1,
        ' so the whole path is shown.
        DName.Text = MyDownload.FilePath.Substring(MyDownload.FilePath.LastIndexOf("\"c) + 1)
        Try
            ' ExtractAssociatedIcon throws when the file cannot be read, for example before it
            ' exists, so the catch falls back to a bundled image.
            Dim ico As Bitmap = Drawing.Icon.ExtractAssociatedIcon(MyDownload.FilePath).ToBitmap
            Icon.Image = ico
        Catch ex As Exception
            Icon.Image = My.Resources.MelvaTra
        End Try
        Me.Width = 335
        Me.Update()
    End Sub

    Private Sub DownloadInstance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Any exception from CancelDownload is discarded, including the one raised when no download is
    ''' attached.
    ''' </summary>
    Private Sub ExButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Try
            MyDownload.CancelDownload()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MyDownload_Canceled() Handles MyDownload.Canceled
        Open.Visible = Not (ShowFolder.Visible = Cancel.Visible)
        ShowFolder.Visible = True
        progress.Progress = 100
        progress.ProgressColor = progress.BackColor
        Icon.BringToFront()
        progress.TextDisplayed = "Canceled"
        MainForm.NotifyUser("Download " + MyDownload.FilePath.Substring(MyDownload.FilePath.LastIndexOf("\"c) + 1) + " canceled!", My.Resources.cloud_download, Nothing, "", Nothing)
        ' If this is the only row in the parent, the row is removed and the open form named
        ' "MainForm" is asked to close its bar. Otherwise only the row is removed.
        If Me.Parent.Controls.Count = 1 Then
            Me.Parent.Controls.Remove(Me)
            For Each f As Form In Application.OpenForms
                If f.Name = "MainForm" Then
                    DirectCast(f, MainForm).CloseAnimateDBar()
                    Exit For
                End If
            Next
        Else
            Me.Parent.Controls.Remove(Me)
        End If
        Me.Invalidate()
    End Sub

    Private Sub MyDownload_Completed() Handles MyDownload.Completed
        Open.Visible = True
        ShowFolder.Visible = True
        progress.Progress = 100
        progress.ProgressColor = progress.BackColor
        progress.Visible = False
        mbs.Text = "Complete"
        Cancel.Visible = False
        Icon.BringToFront()
        ' Finished ".js" downloads offer to create a UserScript instead of opening the file.
        If Not MyDownload.FilePath.EndsWith(".js") Then
            MainForm.NotifyUser("Download """ + MyDownload.FilePath.Substring(MyDownload.FilePath.LastIndexOf("\"c) + 1) + """ complete!", My.Resources.cloud_download, New System.Action(AddressOf OpenFile), "Open file...", Nothing)
        Else
            MainForm.NotifyUser("Script file """ + MyDownload.FilePath.Substring(MyDownload.FilePath.LastIndexOf("\"c) + 1) + """ complete! Would you like to create a UserScript from this?", My.Resources.cloud_download, New System.Action(AddressOf CreateUserScript), "Create UserScript", Nothing)
        End If
        Me.Invalidate()
    End Sub

    Sub CreateUserScript()
        Dim s As New UserScriptCreator(Me.MyDownload.FilePath, DirectCast(Me.ParentForm, MainForm))
        s.Show()
        s.BringToFront()
    End Sub

    Private Sub MyDownload_ProgressChanged() Handles MyDownload.ProgressChanged
        progress.Progress = MyDownload.Progress
        progress.TextDisplayed = progress.Progress.ToString + "%"
        Try
            ' Both values must be positive so that the division below cannot be by zero.
            If MyDownload.DownloadedSize > 0 And MyDownload.TimeSoFar > 0 Then
                ' TimeSoFar is in milliseconds, so dividing it by 1000 gives seconds. For example,
                ' 2,048,000 bytes after 1000 ms gives 2,048,000 bytes/s, which is shown as "2
                ' mb/s".
                Dim speedinsec As Long = MyDownload.DownloadedSize / (MyDownload.TimeSoFar / 1000)
                ' The unit thresholds use 1024000 and 1024 rather than powers of 1024 squared.
                If speedinsec > 1024000 Then
                    mbs.Text = (Math.Round(speedinsec / 1024000, 1)).ToString + " mb/s"
                ElseIf speedinsec > 1024 Then
                    mbs.Text = (Math.Round(speedinsec / 1024, 1)).ToString + " kb/s"
                Else
                    mbs.Text = (Math.Round(New Decimal(speedinsec), 1)).ToString + "bytes/s"
                End If
            End If
        Catch ex As Exception

        End Try
        Me.Invalidate()
    End Sub

    Private Sub Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open.Click
        Try
            Process.Start(MyDownload.FilePath)
        Catch ex As Exception
            MainForm.NotifyUser("Could not open file!", System.Drawing.SystemIcons.Information.ToBitmap(), Nothing, "", Nothing)
        End Try
    End Sub

    Sub OpenFile()
        Try
            Process.Start(MyDownload.FilePath)
        Catch ex As Exception
            MainForm.NotifyUser("Could not open file!", System.Drawing.SystemIcons.Information.ToBitmap(), Nothing, "", Nothing)
        End Try
    End Sub

    Private Sub ShowFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowFolder.Click
        Try
            System.Diagnostics.Process.Start("explorer.exe", "/select,""" & MyDownload.FilePath & """")
        Catch ex As Exception
            MainForm.NotifyUser("Could not open file folder!", System.Drawing.SystemIcons.Information.ToBitmap(), Nothing, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause attaches this handler. A new Downloads form is built only to read its
    ''' Name, and an already open form with that name is shown in preference to the new one.
    ''' </summary>
    Private Sub DManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New Downloads
        For Each openForm As Form In Application.OpenForms
            If openForm.Name = f.Name Then
                openForm.Show()
                openForm.BringToFront()
                openForm.Refresh()
                Exit Sub
            End If
        Next
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub DownloadInstance_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        ' The background is cleared with a colour computed from the main form's BackColor, so the
        ' area outside the rounded fill matches the host.
        e.Graphics.Clear(AvgColor(AvgColor(DirectCast(MainForm.GetMainformHook(), Form).BackColor)))
        Using b As New SolidBrush(Me.BackColor)
            e.Graphics.FillPath(b, Shape.RoundedRectangle(New Rectangle(0, 0, Me.Width - 1, Me.Height - 1), 3, Shape.Corner.None))
        End Using
        Dim p As New Pen(Brushes.Silver)
        e.Graphics.DrawRectangle(Pens.Gainsboro, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
        Using p
            ' Two silver lines along the bottom two pixel rows draw a separator beneath the row.
            e.Graphics.DrawLine(p, 0, Me.Height - 2, Me.Width, Me.Height - 2)
            e.Graphics.DrawLine(p, 0, Me.Height - 1, Me.Width, Me.Height - 1)
        End Using
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This restores the same width that the constructor sets, then stops the timer, so it runs
        ' only once.
        Me.Width = 335
        Timer1.Enabled = False
    End Sub

#End Region

End Class
