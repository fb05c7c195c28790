' Lists the installed extensions, one panel per subfolder of the add-on extensions directory, and
' shows a placeholder label when that directory has no subfolders. Each panel shows the
' extension's image, description, type and enabled state. Loading the form fills the list, and
' closing it disposes every child control. A drop-down menu opens script and shop sites as tabs in
' the main form, launches the user-script or RSS creator window, or offers a CodeLab download
' through a notification.
Imports System.IO
Public Class Extensions
    Private Sub Extensions_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The loop counts down because disposing a control removes it from its parent's
        ' collection, so counting up would skip every other control.
        For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            FlowLayoutPanel1.Controls.Item(i).Dispose()
        Next
    End Sub

    Private Sub Extensions_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetExtensions()
    End Sub
    Sub GetExtensions()
        ' Clearing first means a repeated call rebuilds the list instead of appending a second
        ' copy of it.
        If FlowLayoutPanel1.Controls.Count > 0 Then
            For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                FlowLayoutPanel1.Controls.Item(i).Dispose()
            Next
        End If
        Try
            Dim Dirs() As String
            Dirs = System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")

            ' The first tab's attached control must be a NewTab, because it is passed to every
            ' Extension; if it is not, the cast throws and the catch below reports it.
            Dim t As NewTab = MainForm.GetMainformHook.TabControl1.Tabs.Item(0).AttachedControl

            Dirs = System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")
            ' For example, subfolders "alpha" and "beta" give two panels, and an empty directory
            ' gives only the placeholder label.
            If (Dirs.Count > 0) Then
                Dim ext As Extension

                Dim st As String
                For m = 0 To Dirs.Count - 1 Step 1
                    st = IO.Path.GetFileName(Dirs(m))
                    ext = New Extension(st, t)
                    ' The third argument is True when the extension is not hidden, which means it
                    ' is enabled.
                    Dim exp As New ExtensionManagerPanel(st, Me, Not ext.IsHidden)
                    exp.BackColor = Color.WhiteSmoke
                    ' A folder named "dark mode" is shown with the title "Dark Mode".
                    exp.Title.Text = StrConv(st, VbStrConv.ProperCase)
                    exp.ExtensionPath = Dirs(m)
                    exp.ExtensionImage.Image = ext.myimg.Clone
                    exp.Description.Text = ext.myinfo
                    exp.Label1.Text = ext.ExtensionType.ToString
                    ' Bringing the Enable or Disable button to the front decides which one is
                    ' clickable. A hidden extension offers Enable, and a visible one offers
                    ' Disable.
                    If ext.IsHidden = True Then
                        exp.Enable.BringToFront()
                        exp.status.Text = "Disabled!"
                    Else
                        exp.Disable.BringToFront()
                        exp.status.Text = "Enabled!"
                    End If

                    FlowLayoutPanel1.Controls.Add(exp)
                Next
                ' Any failure while disposing is ignored so that the list that was already built
                ' stays on screen.
                Try
                    ext.Dispose()
                Catch ex As Exception

                End Try
            Else
                Dim g As New Label
                g.Font = New Drawing.Font("segoe ui", 24, FontStyle.Regular)
                g.Text = "Nothing to see here!"
                g.AutoSize = False
                g.Width = 540
                g.Height = 150
                g.TextAlign = ContentAlignment.MiddleCenter
                g.Padding = New Padding(0, 50, 0, 0)
                FlowLayoutPanel1.Controls.Add(g)
            End If
        Catch ex As Exception
            ' Any error, such as a missing extensions directory, is shown in full in a message
            ' box, and the list stays empty.
            MsgBox(ex.ToString)
        End Try
        ' This runs whether loading succeeded or failed.
        GC.Collect()
    End Sub

    Private Sub Getmore_Click(sender As Object, e As EventArgs) Handles Getmore.Click
        TryCast(Application.OpenForms("MainForm"), MainForm).TabControl1.AddTab("http://shop.site.example", True)
        Me.Close()
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        ' The menu opens at the button's right edge, at a fixed height of 66 in form coordinates,
        ' converted to screen coordinates.
        ContextMenuStrip1.Show(Me.PointToScreen(New Point(ExButton1.Location.X + ExButton1.Width, 66)))
    End Sub
    Sub StartUserScript()
        Dim OpenThis As New OpenFileDialog
        OpenThis.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        OpenThis.Filter = "JavaSript (*.js)|*.js"
        OpenThis.Multiselect = False
        ' Any result other than Cancel opens the creator with the chosen file and closes this
        ' form. The dialog is disposed in either case.
        If OpenThis.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Dim u = New UserScriptCreator(OpenThis.FileName, CType(Application.OpenForms("MainForm"), MainForm))
            u.Show()
            u.BringToFront()
            Me.Close()
        End If
        OpenThis.Dispose()
    End Sub

    Sub Startrss()
        Dim u = New RSSCreator(CType(Application.OpenForms("MainForm"), MainForm))
        u.Show()
        u.BringToFront()
        Me.Close()
    End Sub

    Private Sub CreateAUserScriptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateAUserScriptToolStripMenuItem.Click
        StartUserScript()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GetScriptsFromGreasyforkToolStripMenuItem.Click
        MainForm.GetMainformHook.TabControl1.AddTab("http://greasyfork.org", True)
    End Sub

    Private Sub GetScriptsFromOpenUserJSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GetScriptsFromOpenUserJSToolStripMenuItem.Click
        MainForm.GetMainformHook.TabControl1.AddTab("https://openuserjs.org/", True)
    End Sub

    Private Sub CreateAnRSSFeedWidgetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateAnRSSFeedWidgetToolStripMenuItem.Click
        Startrss()
    End Sub

    Private Sub FlowLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles FlowLayoutPanel1.Paint

    End Sub

    Private Sub CreateYourOwnExtensionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateYourOwnExtensionsToolStripMenuItem.Click
        ' The callback runs only when the user accepts. It opens the project page, opens the
        ' Downloads window and creates a DownloadThread that targets codelab.exe in the downloads
        ' folder.
        MainForm.NotifyUser("Would you like to download CodeLab to create extensions or websites?", My.Resources.codelab_icon, Sub()
                                                                                                                                    MainForm.GetMainformHook.TabControl1.AddTab("http://site.example/projects.html#codelab", True)
                                                                                                                                    ABWindows.Open(ABWindows.ABWindow.Downloads, False)
                                                                                                                                    Dim x As New DownloadThread("http://site.example/files/codelab.exe", AppSettings.DownloadsPath & "\codelab.exe")
                                                                                                                                End Sub, "Download!", Nothing)
    End Sub
End Class
