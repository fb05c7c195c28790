' A popup menu form for the browser window. Its buttons and a "more tools" context menu do three
' kinds of work: they open pages in new tabs on the main form's tab control, they open auxiliary
' windows through ABWindows, or they act on the page held in CurrentTab. Page actions such as
' zoom, share, save, print, shortcut and restart need CurrentTab to be set by the caller first.
' The form hides itself when it loses activation, cancels user, owner and task-manager close
' requests so it can be shown again, and syncs its zoom slider from the current tab each time it
' is activated. Quit and restart save the tab session and settings before leaving.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Awesomium.Core

Public Class Menu
    ''' <summary>
    ''' The page that zoom, share, save, print and shortcut act on. It starts as Nothing, so
    ''' handlers that wrap their work in an empty Try do nothing until it is assigned.
    ''' </summary>
    Public CurrentTab As NewTab = Nothing
    ''' <summary>
    ''' Class-style bit OR'd into the window class in CreateParams so the borderless menu gets a
    ''' drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = 131072
    <DllImport("user32.dll", EntryPoint:="GetDesktopWindow")>
    Public Shared Function GetDesktopWindow() As IntPtr
    End Function
    ''' <summary>
    ''' Cancelling these close reasons keeps the one menu instance alive so it can be hidden and
    ''' reshown. Other reasons, such as the ApplicationExitCall raised by Application.Exit, still
    ''' close it.
    ''' </summary>
    Private Sub Menu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.FormOwnerClosing Or e.CloseReason = CloseReason.TaskManagerClosing Or e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this handles Activated, so the slider picks up the current tab's zoom each
    ''' time the menu appears. If CurrentTab is Nothing or the zoom lies outside the trackbar's
    ''' range, the exception is swallowed and the slider keeps its old value.
    ''' </summary>
    Private Sub Menu_GotFocus(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        Try
            TrackBar1.Value = CurrentTab.browser.Zoom
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Gives the "more tools" context menu the custom MenuRenderer so its items are drawn in the
    ''' menu's own style.
    ''' </summary>
    Private Sub Menu_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Invalidate()
        ContextMenuStrip1.Renderer = New MenuRenderer
    End Sub
    ''' <summary>
    ''' Handles Deactivate, so clicking anywhere outside the menu hides it like a popup and returns
    ''' focus to the main form.
    ''' </summary>
    Private Sub Menu_LostFocus(sender As System.Object, e As System.EventArgs) Handles Me.Deactivate
        Hide()
        MainForm.Focus()
    End Sub
    ''' <summary>
    ''' Reads the base creation parameters and adds the shadow bit, rather than replacing them, so
    ''' the other class styles are kept.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
        Get
            Dim prams As CreateParams = MyBase.CreateParams
            prams.ClassStyle = prams.ClassStyle Or CS_DROPSHADOW
            Return prams
        End Get
    End Property
    Private Sub ExButton7_Click(sender As System.Object, e As System.EventArgs) Handles settings.Click
        ABWindows.Open(ABWindows.ABWindow.Settings, True)
    End Sub
    Private Sub ExButton3_Click(sender As System.Object, e As System.EventArgs) Handles extensions.Click
        ABWindows.Open(ABWindows.ABWindow.Extensions, True)
    End Sub
    Private Sub ExButton4_Click(sender As System.Object, e As System.EventArgs) Handles themes.Click
        ABWindows.Open(ABWindows.ABWindow.Themes, False)
    End Sub
    Private Sub ExButton6_Click(sender As System.Object, e As System.EventArgs) Handles favorites.Click
        ' Built-in pages are resolved against Application.StartupPath, so they load from the
        ' newtab folder beside the executable. The menu hides afterwards because otherwise it
        ' stays up until deactivated.
        MainForm.GetMainformHook.TabControl1.AddTab(Application.StartupPath + "\newtab\favorites.html", True)
        Hide()
    End Sub
    Private Sub ExButton5_Click(sender As System.Object, e As System.EventArgs) Handles history.Click
        MainForm.GetMainformHook.TabControl1.AddTab(Application.StartupPath + "\newtab\history.html", True)
        Hide()
    End Sub
    Private Sub ExButton8_Click(sender As System.Object, e As System.EventArgs) Handles downloads.Click
        ABWindows.Open(ABWindows.ABWindow.Downloads, False)
    End Sub
    Private Sub ExButton10_Click(sender As System.Object, e As System.EventArgs) Handles DeveloperToolsToolStripMenuItem.Click
        ABWindows.Open(ABWindows.ABWindow.DevTools, False)
    End Sub
    Private Sub ExButton9_Click(sender As System.Object, e As System.EventArgs) Handles WebBuilderToolStripMenuItem.Click
        MainForm.GetMainformHook.TabControl1.AddTab(Application.StartupPath + "\newtab\editor\editor.html", True)
        Hide()
    End Sub
    Private Sub ExButton12_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MainForm.GetMainformHook.TabControl1.AddTab(Application.StartupPath + "\newtab\about.html", True)
        Hide()
    End Sub
    Private Sub ExButton11_Click(sender As System.Object, e As System.EventArgs) Handles GetHelpToolStripMenuItem.Click
        MainForm.GetMainformHook.TabControl1.AddTab("http://help.example/help.html", True)
        Hide()
    End Sub
    Private Sub ExButton14_Click(sender As System.Object, e As System.EventArgs) Handles ExButton14.Click
        MainForm.GetMainformHook.TabControl1.AddTab("http://store.example", True)
        Hide()
    End Sub
    Private Sub ExButton13_Click(sender As System.Object, e As System.EventArgs) Handles ExButton13.Click
        ' The order matters: open tabs and settings are written before Application.Exit closes the
        ' forms.
        MainForm.GetMainformHook().TabControl1.SaveSession()
        AppSettings.Save()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Width and Height here are the form's size, so the silver rectangle spans a form-sized area
    ''' whose right and bottom edges sit on its last pixel.
    ''' </summary>
    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        e.Graphics.DrawRectangle(Pens.Silver, New Rectangle(0, 0, Width - 1, Height - 1))
    End Sub
    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles newtab.Click
        ' Looks up the main form by name in Application.OpenForms rather than through
        ' GetMainformHook.
        CType(Application.OpenForms.Item("MainForm"), MainForm).TabControl1.AddTab(True)
    End Sub
    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles closetab.Click
        CType(Application.OpenForms.Item("MainForm"), MainForm).TabControl1.SelectedTab.BeginCloseTab(True)
    End Sub
    Private Sub ExButton16_Click(sender As System.Object, e As System.EventArgs) Handles appcenter.Click
        Process.Start(Application.StartupPath + "\appcenter.exe")
    End Sub
#Region "Zoom settings"
    ''' <summary>
    ''' The menu hides first so it does not cover the share window. Share receives the current
    ''' page's address and the selected tab's attached control cast to NewTab. Any failure, such as
    ''' CurrentTab being unset, is swallowed.
    ''' </summary>
    Private Sub ExButton15_Click(sender As System.Object, e As System.EventArgs) Handles ShareToolStripMenuItem.Click
        Try
            Hide()
            Dim share As New Share(CurrentTab.browser.Source.ToString, CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab))
            share.Show()
            share.BringToFront()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each scroll step updates the label and pushes the value straight to the browser. For
    ''' example, a value of 150 shows "Zoom 150" and sets Zoom to 150, so slider units equal the
    ''' browser's zoom units.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar1.Scroll
        Try
            Label1.Text = "Zoom " & TrackBar1.Value.ToString
            CurrentTab.browser.Zoom = TrackBar1.Value
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Print, save, open"
    ''' <summary>
    ''' The print button asks for a folder, owned by the main form, and passes that path to
    ''' PrintToFile with the default configuration. Print errors are ignored, and the dialog is
    ''' disposed whatever the result.
    ''' </summary>
    Private Sub ExButton19_Click(sender As System.Object, e As System.EventArgs) Handles print.Click
        Dim LoadFileDia As New FolderBrowserDialog
        LoadFileDia.ShowNewFolderButton = True
        If LoadFileDia.ShowDialog(MainForm.GetMainformHook) <> DialogResult.Cancel Then
            Try
                CurrentTab.browser.PrintToFile(LoadFileDia.SelectedPath, PrintConfig.Default)
            Catch ex As Exception
            End Try
        End If
        CType(Application.OpenForms.Item("MainForm"), MainForm).BringToFront()
        LoadFileDia.Dispose()
    End Sub
    ''' <summary>
    ''' Save-as uses a hidden WinForms WebBrowser that reloads the current address. The loop pumps
    ''' messages with DoEvents every 10 ms until ReadyState reaches Complete, because navigation
    ''' only advances while messages are processed; ShowSaveAsDialog then shows the system save
    ''' dialog. When no network is available, the user gets a notice instead.
    ''' </summary>
    Private Sub ExButton17_Click(sender As System.Object, e As System.EventArgs) Handles savefile.Click
        Try
            If My.Computer.Network.IsAvailable Then
                Dim SaveFileDia As New WebBrowser
                SaveFileDia.ScriptErrorsSuppressed = True
                SaveFileDia.Navigate(CurrentTab.browser.Source)
                While SaveFileDia.ReadyState <> WebBrowserReadyState.Complete
                    Application.DoEvents()
                    Threading.Thread.Sleep(10)
                End While
                SaveFileDia.ShowSaveAsDialog()
                SaveFileDia.Dispose()
            Else
                MainForm.NotifyUser("You are offline! Please check your wi-fi connection!", My.Resources.console, Nothing, "", Nothing)
            End If

        Catch ex As Exception

        End Try
    End Sub
    Public Sub PageDone()
    End Sub
    Private Sub ExButton18_Click(sender As System.Object, e As System.EventArgs) Handles openfile.Click
        Dim LoadFileDia As New OpenFileDialog
        LoadFileDia.Multiselect = False
        LoadFileDia.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        LoadFileDia.Filter = "HTML Document (*.html)|*.html"
        LoadFileDia.Title = "Open file..."
        If LoadFileDia.ShowDialog(MainForm.GetMainformHook) <> DialogResult.Cancel Then
            CType(Application.OpenForms.Item("MainForm"), MainForm).TabControl1.AddTab("file:///" + LoadFileDia.FileName, True)
        End If
        CType(Application.OpenForms.Item("MainForm"), MainForm).BringToFront()
        LoadFileDia.Dispose()
    End Sub
    ''' <summary>
    ''' Resets the slider, label and browser zoom to 100 together so all three stay in step.
    ''' </summary>
    Private Sub ExButton20_Click(sender As System.Object, e As System.EventArgs) Handles ExButton20.Click
        Try
            TrackBar1.Value = 100
            Label1.Text = "Zoom " & TrackBar1.Value.ToString
            CurrentTab.browser.Zoom = 100
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Draws a silver separator line along the top edge of Panel2.
    ''' </summary>
    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, 0, Width, 0)
    End Sub
    Private Sub ExButton21_Click(sender As System.Object, e As System.EventArgs) Handles DashboardManagerToolStripMenuItem.Click
        ABWindows.Open(ABWindows.ABWindow.DashboardManager, False)
    End Sub
    Private Sub ExButton22_Click(sender As System.Object, e As System.EventArgs) Handles passwords.Click
        ABWindows.Open(ABWindows.ABWindow.Passwords, False)
    End Sub
    ''' <summary>
    ''' Follows the same save-then-leave order as quit, but takes the session from CurrentTab's
    ''' mytab. It has no Try, so CurrentTab must be set.
    ''' </summary>
    Private Sub ExButton23_Click(sender As System.Object, e As System.EventArgs) Handles ExButton23.Click
        CurrentTab.mytab.SaveSession()
        AppSettings.Save()
        Program.Restart()
    End Sub
    Private Sub MenuButton12_MouseEnter(sender As Object, e As System.EventArgs) Handles moretools.MouseEnter
        ' Opens the submenu just right of the "more tools" button, level with its top.
        ' PointToScreen converts the form-relative point because Show places the strip in screen
        ' coordinates.
        ContextMenuStrip1.Show(PointToScreen(New Point(moretools.Location.X + moretools.Width, moretools.Location.Y)))
    End Sub
    Private Sub MenuButton12_MouseLeave(sender As Object, e As System.EventArgs) Handles moretools.MouseLeave
        ' MousePosition and the strip's Bounds are both in screen coordinates. The submenu
        ' therefore stays open when the pointer moves from the button onto it.
        If ContextMenuStrip1.Bounds.Contains(MousePosition) = False Then
            ContextMenuStrip1.Hide()
        End If
    End Sub
    Private Sub ContextMenuStrip1_MouseLeave(sender As Object, e As System.EventArgs) Handles ContextMenuStrip1.MouseLeave
        ' Leaving the submenu closes it, so it stays up only while the pointer is over the button
        ' or the submenu.
        ContextMenuStrip1.Hide()
    End Sub
    Private Sub FileManagerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FileManagerToolStripMenuItem.Click
        MainForm.GetMainformHook.TabControl1.AddTab("file:///" + Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), True)
    End Sub
    Private Sub CreateApplicationShortcutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateApplicationShortcutToolStripMenuItem.Click
        ' The icon is built from the tab's image: the image is copied into a Bitmap, GetHicon
        ' produces an icon handle, and Icon.FromHandle wraps that handle.
        Shortcuts.CreateAppShortcut(CurrentTab.browser.Title, CurrentTab.browser.Source.ToString, Icon.FromHandle(New Bitmap(CurrentTab.mytabitem.TabImage.Image).GetHicon))
    End Sub
    Private Sub TakeAScreenshotToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TakeAScreenshotToolStripMenuItem.Click
        Dim ScreenSnipMain As New SSMain
        ' ShowDialog blocks until the snip form closes, so BringToFront runs only after that.
        ScreenSnipMain.ShowDialog(MainForm.GetMainformHook)
        ScreenSnipMain.BringToFront()
    End Sub
    Private Sub ClearBrowserDataToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearBrowserDataToolStripMenuItem.Click
        Try
            ' Clears cache and cookies for the web session keyed by the data folder under
            ' AddonBasePath, then empties history and downloads and saves so the clearing
            ' persists. The notice appears only if every step succeeds; otherwise the error is
            ' swallowed.
            WebCore.Sessions.Item(AppSettings.AddonBasePath + "\data").ClearCache()
            WebCore.Sessions.Item(AppSettings.AddonBasePath + "\data").ClearCookies()
            AppSettings.History.Clear()
            AppSettings.Downloads.Clear()
            AppSettings.Save()
            MainForm.NotifyUser("All your browsing data has been cleared!", My.Resources.trash, Nothing, "", Nothing)
        Catch ex As Exception

        End Try
    End Sub
End Class
