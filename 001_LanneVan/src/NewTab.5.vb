' Turns address-bar input into navigation, drives the toolbar buttons, and reacts to events from
' the Awesomium web control hosted in this tab. The Enter handler sends typed text down one route:
' an internal page, an extension launch, a web search or a direct URL. The result is set on
' browser.Source. The AddressChanged and ShowPageInfo handlers then map the loaded file paths back
' to short internal-scheme labels in urlbar, so the bar and the browser stay in step from both
' sides. Shared state includes urlbar, the AppSettings lists (search history, top sites, history,
' blocklist) and per-tab fields such as dialogcount, LastURL and LastWarnedURL. Each finished
' frame can pass through a blocklist check, and main-frame loads end with page routines and a
' session save.
Imports System.ComponentModel
Imports System.IO

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Integer counter (the % suffix); browser_AddressChanged resets it to zero on every
    ''' navigation, together with BlockDialogs.
    ''' </summary>
    Public dialogcount%

    ''' <summary>
    ''' Although named KeyDown, this is wired to urlbar.KeyUp, so it runs after the key has already
    ''' changed the text; Enter navigates, Escape reverts, Up/Down move through suggestions and any
    ''' other key requests suggestions.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles urlbar.KeyUp
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If urlbar.Text.StartsWith("ftp://") Then
                MainForm.NotifyUser("Download CodeLab to manage FTP files!", My.Resources.codelab_icon, Sub()
                                                                                                            OpenRelease()
                                                                                                        End Sub, "Download!", Nothing)
                Exit Sub
            End If
            Dim searchterms As String = urlbar.Text
            If searchterms.StartsWith("EXT:") Then ' Extension Launching
                Dim LaunchedExtension As Boolean = False
                ' Matching is by substring on each extension's path, so "EXT:foo" runs every
                ' enabled extension whose path contains "foo", and several may run from one entry.
                For Each ctrl As Object In ExtensionsList
                    If DirectCast(ctrl, Extension).mypath.Contains(searchterms.Replace("EXT:", "")) Then
                        DirectCast(ctrl, Extension).Run()
                        ' After a launch the bar goes back to the current page address, because
                        ' the typed EXT: text is not a real location.
                        urlbar.Text = browser.Source.ToString
                        LaunchedExtension = True
                    End If
                Next
                ' No path matched, which covers an extension that is not in ExtensionsList; the
                ' action opens Settings and then the Extensions window.
                If LaunchedExtension = False Then
                    MainForm.NotifyUser("You must enable the extension first!", My.Resources.puzzle, Sub()
                                                                                                        OpenAppSettings()
                                                                                                        ABWindows.Open(ABWindows.ABWindow.Extensions, False)
                                                                                                    End Sub, "Manage...", Nothing)
                End If
            Else
                ' Internal routes are matched with EndsWith on the lower-cased text, so anything
                ' after the scheme that ends in a route name picks that route; unmatched names
                ' fall through to the search/URL classification below.
                If searchterms.ToLower.StartsWith("melvatra://") Then ' Internal ab:// Routing.
                    If searchterms.ToLower.EndsWith("newtab") Then
                        browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\newtab.html")
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("history") Then
                        browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\history.html")
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("about") Then
                        browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\about.html")
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("favorites") Then
                        browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\favorites.html")
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("inspector") Then
                        ' The inspector route points at a local HTTP endpoint on port 9337;
                        ' ShowPageInfo later recognises that host and relabels the tab.
                        browser.Source = New Uri("http://127.0.0.1:9337/")
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("editor") Then
                        browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\editor\editor.html")
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("restart") Then
                        ' The session is saved before the form closes so open tabs can be
                        ' restored; RestartOnExit is set before Close so it is already in place
                        ' when shutdown runs.
                        mytab.SaveSession()
                        Program.RestartOnExit = True
                        MainForm.GetMainformHook.Close()
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("exit") Then
                        mytab.SaveSession()
                        mytab.ParentForm.Close()
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("data") Then
                        ' The data route is accepted but does nothing and leaves the current page
                        ' in place.
                        Exit Sub
                    ElseIf searchterms.ToLower.EndsWith("error") Then
                        ' The error page is built inline, with Chr(34) supplying the double quotes
                        ' for attributes; its second link points back to the local newtab.html.
                        browser.LoadHTML("<!DOCTYPE html> <html> <head><title>Error!</title></head> <body name=" & Chr(34) & "MelvaTra Error" & Chr(34) & " bgcolor=" & Chr(34) & "lightgray" & Chr(34) & "><center style=" & Chr(34) & "position: relative;top: 50%;transform:translateY(-50%);" & Chr(34) & "> <h1 style=" & Chr(34) & "font-family:'segoe ui';font-size:150%" & Chr(34) & ">Well, this ain't good.!</h1><br><br><h2 style=" & Chr(34) & "font-family:'segoe ui';font-size:120%" & Chr(34) & ">MelvaTra could not load the requested page!<br>It seems you have entered an invalid URL. Please try another site.<br><br><a href=" & Chr(34) & "https://www.google.com/" & Chr(34) & ">Go to Google!</a><br><a href=" & Chr(34) & "file:///" & Application.StartupPath & "\newtab\newtab.html" & Chr(34) & ">Or to the MelvaTra homepage!</a></h2> </center></body> </html>")
                        urlbar.Text = "melvatra://error"
                        Exit Sub
                    End If
                End If
                If Not (searchterms.Contains(" ") Or searchterms.Contains(".com") Or searchterms.Contains(".co") Or searchterms.Contains(".ca") Or searchterms.Contains(".tk") Or searchterms.Contains(".net") Or searchterms.Contains(".org") Or searchterms.Contains(".gov") Or searchterms.Contains(".edu") Or searchterms.Contains(".mil") Or searchterms.Contains(".us") Or searchterms.Contains(".info") Or searchterms.Contains(".tel") Or searchterms.Contains(".travel") Or searchterms.Contains(".k12") Or searchterms.Contains(".sc") Or searchterms.Contains("file:///") Or searchterms.StartsWith("http://") Or searchterms.StartsWith("https://") Or searchterms.StartsWith("file:///")) Then
                    '<Search>
                    Try
                        ' The query uses the engine chosen in AppSettings.SearchEngine; any
                        ' failure here, including an invalid generated URI, is shown through
                        ' ShowErrorNoti instead of escaping the key handler.
                        Dim finalterms As String = Functions.GoogleSearchURL(urlbar.Text, AppSettings.SearchEngine)
                        ' Duplicates are skipped so each query appears once in SearchHistory, and
                        ' this branch is the only one that calls AppSettings.Save; the other two
                        ' branches add to the list in memory only.
                        If Not AppSettings.SearchHistory.Contains(urlbar.Text) Then
                            AppSettings.SearchHistory.Add(urlbar.Text)
                            AppSettings.Save()
                        End If
                        browser.Source = New Uri(finalterms)
                    Catch ex As Exception
                        Dim err As String = ex.ToString
                        MainForm.ShowErrorNoti(err)
                    End Try
                    '</Search>
                ElseIf searchterms.Contains("vb.net") Then
                    Dim finalterms As String = Functions.GoogleSearchURL(urlbar.Text, AppSettings.SearchEngine)
                    browser.Source = New Uri(finalterms)
                    If Not AppSettings.SearchHistory.Contains(urlbar.Text) Then
                        AppSettings.SearchHistory.Add(urlbar.Text)
                    End If
                    Exit Sub
                Else
                    '<Url>
                    Try
                        If Not AppSettings.SearchHistory.Contains(urlbar.Text) Then
                            AppSettings.SearchHistory.Add(urlbar.Text)
                        End If
                        browser.Source = New Uri(urlbar.Text)
                    Catch z As UriFormatException
                        Try
                            browser.Source = New Uri("http://" & urlbar.Text)
                        Catch ex As UriFormatException
                            browser.Source = New Uri(Functions.GoogleSearchURL(urlbar.Text, AppSettings.SearchEngine))
                        End Try
                    End Try
                    '</Url>
                End If

                ' After any URL or search navigation the suggestion list is hidden and emptied.
                AutoCompleteLB.Visible = False
                ' Children are disposed from the last index down, because disposing a control
                ' removes it from Controls and would shift the indices of a forward loop.
                For i As Integer = AutoCompleteLB.Controls.Count - 1 To 0 Step -1
                    AutoCompleteLB.Controls(i).Dispose()
                Next
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            AutoCompleteLB.Visible = False
            ' Escape discards the typed text by restoring the browser's current address.
            urlbar.Text = browser.Source.ToString
            browser.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            AutoCompleteLB.SelectNext()
            ' The caret moves to the end of the text after each selection change.
            urlbar.SelectionStart = urlbar.Text.Length
        ElseIf e.KeyCode = Keys.Up Then
            AutoCompleteLB.SelectPrevious()
            urlbar.SelectionStart = urlbar.Text.Length
        Else
            ' Only one suggestion lookup runs at a time; keys pressed while SuggestionGetter is
            ' busy start no new lookup, so the list can lag behind the latest text.
            If SuggestionGetter.IsBusy = False Then
                SuggestionGetter.RunWorkerAsync(urlbar.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The "Download!" button for CodeLab, as in the Extensions window: the project page in a tab
    ''' and codelab.exe into the downloads folder.
    ''' </summary>
    Public Sub OpenRelease()
        ' Opens the project page in a new tab and shows the Downloads window, then creates a
        ' DownloadThread for codelab.exe with a target under AppSettings.DownloadsPath.
        mytab.AddTab("http://site.example/projects.html#codelab", True)
        ABWindows.Open(ABWindows.ABWindow.Downloads, False)
        Dim x As New DownloadThread("http://site.example/files/codelab.exe", AppSettings.DownloadsPath & "\codelab.exe")
    End Sub
    ''' <summary>
    ''' Opens the Settings window (without blocking), under the window that the caller opens next.
    ''' </summary>
    Public Sub OpenAppSettings()
        ABWindows.Open(ABWindows.ABWindow.Settings, False)
    End Sub

    Private Sub ExtensionLauncher_Click(sender As Object, e As EventArgs) Handles ExtensionLauncher.Click
        ABWindows.Open(ABWindows.ABWindow.Extensions, False)
    End Sub

    Private Sub back_Click(sender As Object, e As EventArgs) Handles back.Click
        If browser.CanGoBack Then
            browser.GoBack()
        End If
    End Sub

    Private Sub forward_Click(sender As Object, e As EventArgs) Handles forward.Click
        If browser.CanGoForward Then
            browser.GoForward()
        End If
    End Sub

    Private Sub refreshpage_Click(sender As Object, e As EventArgs) Handles refreshpage.Click
        If browser.IsLoading Then
            browser.Stop()
            ' Stopping a load puts the refresh icon back. The white-tinted variant is used when
            ' ContrastColor of the tab colour is pure white, the same test used by the paint code
            ' and the frame-complete handler.
            refreshpage.Image = IIf(Functions.ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), Functions.SetPixels(Color.White, My.Resources.refresh), My.Resources.refresh)
        Else
            browser.Reload(True)
            ' While a forced reload runs, the button shows the stop icon;
            ' browser_LoadingFrameComplete swaps it back to refresh when a frame finishes.
            refreshpage.Image = IIf(Functions.ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), Functions.SetPixels(Color.White, My.Resources.stopicon), My.Resources.stopicon)
        End If
    End Sub

    Private Sub pginfo_Click(sender As Object, e As EventArgs) Handles pginfo.Click
        MainForm.GetMainformHook.ShowPGInfo(Me)
    End Sub

    Private Sub abmenubtn_Click(sender As Object, e As EventArgs) Handles abmenubtn.Click
        ' The menu opens just below the button, converted to screen coordinates.
        MainForm.GetMainformHook.ShowMenu(Me, PointToScreen(New Point(0, abmenubtn.Height)))
    End Sub

    Private Sub urlbarpanel_SizeChanged(sender As Object, e As EventArgs) Handles urlbarpanel.SizeChanged
        Try
            ' Keeps the suggestion list as wide as the address panel and repaints the panel border
            ' for the new size.
            AutoCompleteLB.Width = urlbarpanel.Width
            urlbarpanel.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub urlbarpanel_Paint(sender As Object, e As PaintEventArgs) Handles urlbarpanel.Paint
        ' The background comes from TabColor passed through AvgColor four times, and the border
        ' colour depends on the same white-contrast test. Width-1 and Height-1 keep the one-pixel
        ' border inside the panel, since DrawRectangle draws on the right and bottom edges.
        e.Graphics.FillRectangle(New SolidBrush(Functions.AvgColor(Functions.AvgColor(Functions.AvgColor(Functions.AvgColor(AppSettings.TabColor))))), New Rectangle(0, 0, urlbarpanel.Width - 1, urlbarpanel.Height - 1))
        Dim clr As Color
        If Functions.ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255) Then
            clr = Functions.AvgColor(AppSettings.TabColor)
        Else
            clr = Functions.AvgColor(AppSettings.TabColor, Color.DimGray)
        End If
        Using p As New Pen(clr)
            e.Graphics.DrawRectangle(p, New Rectangle(0, 0, urlbarpanel.Width - 1, urlbarpanel.Height - 1))
        End Using
    End Sub

    Private Sub ToolTipLab_TextChanged(sender As Object, e As EventArgs) Handles ToolTipLab.TextChanged
        ' The status label is hidden for blank text and for about:blank, so only meaningful link
        ' targets show.
        If String.IsNullOrWhiteSpace(ToolTipLab.Text) = True Or ToolTipLab.Text = "about:blank" Then
            ToolTipLab.Visible = False
        Else
            ToolTipLab.Visible = True
        End If
    End Sub

    Private Sub passwords_Click(sender As Object, e As EventArgs) Handles passwords.Click
        SavePassword()
    End Sub

    Private Sub DeveloperToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeveloperToolsToolStripMenuItem.Click
        ABWindows.Open(ABWindows.ABWindow.DevTools, False)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles dashboard.Click
        ' A dashboard entry is the page title with "@", "|" and "." removed, then "@", then the
        ' URL. Removing "@" keeps the separator unambiguous; for example the title "Docs |
        ' Site.org" becomes "Docs  Siteorg@" followed by the address.
        If AppSettings.TopSites.Contains(browser.Title.Replace("@", "").Replace("|", "").Replace(".", "") & "@" & browser.Source.ToString) = True Then
            If MessageBox.ShowMessage("Dashboard", "This site is already in your dashboard. Do you want to remove it?", My.Resources.dashboard, ParentForm, "Remove", True, False) = DialogResult.OK Then
                AppSettings.TopSites.Remove(browser.Title.Replace("@", "").Replace("|", "").Replace(".", "") & "@" & browser.Source.ToString)
            End If
        Else
            Try
                AppSettings.TopSites.Add(browser.Title.Replace("@", "").Replace("|", "").Replace(".", "") & "@" & browser.Source.ToString)

                ' The thumbnail is a capture of the whole browser control at its current on-screen
                ' size.
                Dim rect As New Rectangle(0, 0, browser.Width, browser.Height)
                Dim bmp As New Bitmap(rect.Width, rect.Height)
                browser.DrawToBitmap(bmp, rect)

                ' The image file is named after the same stripped title, so two pages whose
                ' stripped titles match write to the same PNG under newtab\topsites.
                bmp.Save(Application.StartupPath & "\newtab\topsites\" & browser.Title.Replace("@", "").Replace("|", "").Replace(".", "") & ".png")
                MainForm.NotifyUser("This page was added to your dashboard successfully!", My.Resources.dashboard, Nothing, "", Nothing)
            Catch ex As Exception
                ' Any failure while adding, capturing or saving leads to an offer to open the
                ' dashboard manager instead.
                MainForm.NotifyUser("Oops! Something happened while adding this site to your dashboard. Do you want to add it manually?", My.Resources.dashboard, Sub()
                                                                                                                                                                       OpenTS()
                                                                                                                                                                   End Sub, "Add manually", Nothing)
            End Try
        End If
    End Sub

    Public Sub OpenTS()
        ABWindows.Open(ABWindows.ABWindow.DashboardManager, False)
    End Sub

    Private Sub ExtensionsPanel_PaddingChanged(sender As Object, e As EventArgs) Handles ExtensionsPanel.PaddingChanged
        ' Padding is forced back to zero whenever it changes; setting it raises this event once
        ' more, but the second pass finds All = 0 and stops.
        If ExtensionsPanel.Padding.All <> 0 Then
            ExtensionsPanel.Padding = New Padding(0)
        End If
    End Sub

    Private Sub allfavs_Click(sender As Object, e As EventArgs) Handles allfavs.Click
        ' The favourites menu opens under the button, at its location plus its height, converted
        ' to screen coordinates.
        AllFavContext.Show(PointToScreen(New Point(allfavs.Location.X, allfavs.Location.Y + allfavs.Height)))
    End Sub

    Private Sub homepage_Click(sender As Object, e As EventArgs) Handles homepage.Click
        browser.Source = New Uri(AppSettings.HomePage)
    End Sub

    Private Sub share_Click(sender As Object, e As EventArgs) Handles share.Click
        Try
            ' Any exception while creating or showing the share window is swallowed, so the click
            ' simply does nothing.
            Dim shareWindow As New Share(browser.Source.ToString, Me)
            shareWindow.Show()
            shareWindow.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WebControl1_ShowPageInfo(sender As Object, e As Awesomium.Core.PageInfoEventArgs) Handles browser.ShowPageInfo
        ' The lock icon is set from the security status first; later steps may overwrite it, so
        ' the content status and then the internal-page checks below decide the final image.
        Select Case e.Info.SecurityStatus
            Case Awesomium.Core.SecurityStatus.Unknown
                SecurityString = "The identity of this page is unknown."
                pginfo.Image = My.Resources.lock_open
            Case Awesomium.Core.SecurityStatus.Unauthenticated
                SecurityString = "This page is not authenticated using https"
                pginfo.Image = My.Resources.lock_open
            Case Awesomium.Core.SecurityStatus.AuthenticationBroken
                SecurityString = "This page is authenticated, but there were https errors in transfer"
                pginfo.Image = Functions.SetPixels(Color.Red, My.Resources.lock)
            Case Awesomium.Core.SecurityStatus.Authenticated
                SecurityString = "This page is secure and its identity has been verified by " & e.Info.CertIssuer
                pginfo.Image = Functions.SetPixels(Color.LimeGreen, My.Resources.lock)
        End Select
        ' Content status can replace the icon set above: gold for insecure resources that were
        ' only displayed, red for insecure scripts that ran.
        Select Case e.Info.ContentStatus
            Case Awesomium.Core.ContentStatusFlags.Normal
                ContentString = "There is no insecure content on this page. Either this page is fully non-https or fully https."
            Case Awesomium.Core.ContentStatusFlags.DisplayedInsecureContent
                ContentString = "This page is securely connected using https, but displayed non-https resources such as images or CSS"
                pginfo.Image = Functions.SetPixels(Color.Gold, My.Resources.lock)
            Case Awesomium.Core.ContentStatusFlags.RanInsecureContent
                ContentString = "This page is securely connected using https, but has ran non-https scripts."
                pginfo.Image = Functions.SetPixels(Color.Red, My.Resources.lock)
        End Select
        ' Local newtab pages and the 9337 inspector host are treated as built-in pages, so they
        ' get the app icon and an internal-scheme label in urlbar instead of their file path.
        If browser.Source.ToString.ToLower.EndsWith("newtab/newtab.html") Or browser.Source.ToString.ToLower.Contains("newtab/index.html") Or browser.Source.ToString.ToLower.EndsWith("newtab/history.html") Or browser.Source.ToString.ToLower.EndsWith("newtab/about.html") Or browser.Source.ToString.ToLower.EndsWith("newtab/favorites.html") Or browser.Source.ToString.Contains("127.0.0.1:9337") Or browser.Source.ToString.ToLower.Contains("newtab/export-fav.html") Or browser.Source.ToString.ToLower.Contains("newtab/history-clear.html") Then
            pginfo.Image = My.Resources.MelvaTra
            SecurityString = "This page is a secure MelvaTra generated page."
            If browser.Source.ToString.EndsWith("history.html") Or browser.Source.ToString.EndsWith("history-clear.html") Then
                urlbar.Text = "melvatra://history"
            End If
            If browser.Source.ToString.EndsWith("newtab.html") Then
                urlbar.Text = "melvatra://newtab"
            End If
            If browser.Source.ToString.Contains("index.html") Then
                ' Everything up to and including "index.html" (its length is the +10) is replaced,
                ' so any query or fragment survives; for example ".../newtab/index.html?q=cats"
                ' shows as the internal search address followed by "?q=cats".
                urlbar.Text = browser.Source.ToString.Replace(browser.Source.ToString.Substring(0, browser.Source.ToString.LastIndexOf("index.html") + 10), "melvatra://search")
            End If
            If browser.Source.ToString.EndsWith("favorites.html") Or browser.Source.ToString.EndsWith("export-fav.html") Then
                urlbar.Text = "melvatra://favorites"
            End If
            If browser.Source.ToString.EndsWith("about.html") Or browser.Source.ToString.Contains("about.html#checkupdate") Then
                ' The about page opened with the #checkupdate fragment gets ":update" appended to
                ' its label.
                urlbar.Text = "melvatra://about" + IIf(browser.Source.ToString.Contains("#checkupdate"), ":update", "")
            End If
            If browser.Source.ToString.Contains("127.0.0.1:9337") Then
                urlbar.Text = "melvatra://inspector"
                mytabitem.Text = "Inspector"
            End If
        ElseIf browser.Source.ToString.Contains("Config/extensions/") Or browser.Source.ToString.Contains("Release/extensions/") Then
            pginfo.Image = My.Resources.puzzle
            mytabitem.TabImage.Image = Functions.ResizeImage(My.Resources.puzzle, New Size(19, 19), True)
            ' The label is built from the last two path segments; for
            ' ".../Release/extensions/Foo/page.html", extensionPath ends in "/Foo",
            ' extensionFolder is "/Foo", and the bar shows the extensions address ending
            ' "Foo/page.html".
            Dim extensionPath As String = browser.Source.ToString.Substring(0, browser.Source.ToString.LastIndexOf("/"))
            Dim extensionFolder As String = extensionPath.Substring(extensionPath.LastIndexOf("/"))
            urlbar.Text = "melvatra://extensions/" & extensionFolder.Replace("/", "") & browser.Source.ToString.Substring(browser.Source.ToString.LastIndexOf("/"))
        ElseIf browser.Source.ToString.StartsWith("file:///") And browser.Source.ToString.Contains("/newtab/editor/") Then
            If browser.Source.ToString.ToLower.EndsWith("editor/editor.html") Then
                urlbar.Text = "melvatra://editor"
                pginfo.Image = My.Resources.MelvaTra
                SecurityString = "This page is a secure MelvaTra extension page."
            End If
        End If
        ' The count starts at 1 for the current visit and adds one for each history entry
        ' containing this URL as a substring, so entries for longer URLs that include it also
        ' count.
        Dim visits As Integer = 1
        For i As Integer = 0 To AppSettings.History.Count - 1
            If AppSettings.History(i).Contains(browser.Source.ToString) Then
                visits += 1
            End If
        Next
        VisitedCount = visits
        AutoCompleteLB.Visible = AutoCompleteLB.Visible
    End Sub

    Private Sub browser_PrintComplete(sender As Object, e As Awesomium.Core.PrintCompleteEventArgs) Handles browser.PrintComplete
        MainForm.NotifyUser("File successfully printed to PDF!", My.Resources.print, Nothing, "", Nothing)
        Try
            ' The first file produced by the print job is opened with its default handler; an
            ' empty file list or a failed launch is swallowed after the notification has already
            ' been shown.
            System.Diagnostics.Process.Start(e.Files(0))
            MainForm.GetMainformHook.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub browser_AddressChanged(sender As Object, e As Awesomium.Core.UrlEventArgs) Handles browser.AddressChanged
        ' Each new address clears the dialog blocking state and the dialog counter, so limits set
        ' on one page do not carry over to the next.
        BlockDialogs = False
        dialogcount = 0
        LastURL = e.Url.ToString
        ' Local newtab files are relabelled with internal-scheme names; any other file under
        ' /newtab/ shows its real path.
        If browser.Source.ToString.StartsWith("file:///") And browser.Source.ToString.Contains("/newtab/") Then
            If browser.Source.ToString.ToLower.EndsWith("newtab/newtab.html") Then
                urlbar.Text = "melvatra://newtab"
            ElseIf browser.Source.ToString.ToLower.EndsWith("newtab/history.html") Then
                urlbar.Text = "melvatra://history"
            ElseIf browser.Source.ToString.ToLower.EndsWith("newtab/favorites.html") Then
                urlbar.Text = "melvatra://favorites"
            ElseIf browser.Source.ToString.ToLower.EndsWith("newtab/about.html") Then
                urlbar.Text = "melvatra://about"
            ElseIf browser.Source.ToString.ToLower.EndsWith("newtab/index.html") Then
                urlbar.Text = "melvatra://search"
            Else
                urlbar.Text = browser.Source.ToString()
            End If
        ElseIf browser.Source.ToString.StartsWith("data:text") Then
            ' A data:text source is shown with the same error label that the error route sets.
            urlbar.Text = "melvatra://error"
        ElseIf browser.Source.ToString.StartsWith("file:///") And browser.Source.ToString.Contains("/newtab/editor/") Then
            If browser.Source.ToString.ToLower.EndsWith("editor/editor.html") Then
                urlbar.Text = "melvatra://editor"
            End If
        Else
            urlbar.Text = browser.Source.ToString()
        End If
    End Sub

    Private Sub browser_KeyDown(sender As Object, e As KeyEventArgs) Handles browser.KeyDown
        If e.KeyCode = Keys.F5 Then
            browser.Reload(True)
        ElseIf e.Control And e.KeyCode = Keys.T Then
            mytab.AddTab(True)
        ElseIf e.Control And e.KeyCode = Keys.W Then
            mytab.RemoveTab(mytabitem)
        ElseIf e.Control And e.KeyCode = Keys.F Then

        ElseIf e.Control And e.KeyCode = Keys.J Then
            ABWindows.Open(ABWindows.ABWindow.Downloads, False)
        ElseIf e.KeyCode = Keys.F12 Then
            ABWindows.Open(ABWindows.ABWindow.DevTools, False)
        ElseIf e.Control And e.KeyCode = Keys.O Then

        ElseIf e.Control And e.KeyCode = Keys.S Then

        ElseIf e.Alt And e.KeyCode = Keys.Left Then
            browser.GoBack()
        ElseIf e.Alt And e.KeyCode = Keys.Right Then
            browser.GoForward()
        ElseIf e.KeyCode = Keys.F11 Then

        ElseIf e.Control And e.KeyCode = Keys.F1 Then
            Dim screenshotForm As New SSMain
            ' ShowDialog blocks this handler until the screenshot window closes, so BringToFront
            ' runs only after that.
            screenshotForm.ShowDialog()
            screenshotForm.BringToFront()
        ElseIf e.KeyCode = Keys.Escape Then

        ElseIf e.KeyCode = Keys.Shift Then
            ' Pressing Shift marks the tab item through isShiftDown.
            mytabitem.isShiftDown = True
        End If
    End Sub

    Private Sub browser_CertificateError(sender As Object, e As Awesomium.Core.CertificateErrorEventArgs) Handles browser.CertificateError
        MainForm.NotifyUser("MelvaTra has detected that " & e.Url.Host & " has a certificate error and may not be safe!", My.Resources.malware, Nothing, "", Nothing)
    End Sub

    Private Sub browser_ConsoleMessage(sender As Object, e As Awesomium.Core.ConsoleMessageEventArgs) Handles browser.ConsoleMessage
        If Console.ConsoleItems.Count > 0 Then
            If Console.ConsoleItems(Console.ConsoleItems.Count - 1) <> e.Message Then
                Console.AddMessageToConsole(e.Message.Replace("|", "") & "|" & e.Source.Replace("|", "") & ":" & e.LineNumber.ToString)
            End If
        Else
            Console.AddMessageToConsole(e.Message.Replace("|", "") & "|" & e.Source.Replace("|", "") & ":" & e.LineNumber.ToString)
        End If
        ' When a console message contains this phrase, extension support is set up once the
        ' document is ready, and local file pages are reloaded so their scripts run again with it
        ' in place.
        If e.Message.Contains("melvatra is not") Then
            If browser.IsDocumentReady Then
                InitializeExtension()
                If browser.Source.ToString.Contains("file:///") Then
                    browser.Reload(True)
                End If
            End If
        End If
    End Sub

    Private Sub browser_Crashed(sender As Object, e As Awesomium.Core.CrashedEventArgs) Handles browser.Crashed
        ' Only the crashed, killed and abnormal statuses trigger the notice and reload; any other
        ' termination status is ignored.
        If e.Status = Awesomium.Core.TerminationStatus.Crashed Or e.Status = Awesomium.Core.TerminationStatus.Killed Or e.Status = Awesomium.Core.TerminationStatus.Abnormal Then
            MainForm.NotifyUser("A tab's renderer process has crashed and will attempt to reload!", My.Resources.nuclear, Nothing, "", Nothing)
            browser.Reload(True)
        End If
    End Sub

    Private Sub browser_LoadingFrameComplete(sender As Object, e As Awesomium.Core.FrameEventArgs) Handles browser.LoadingFrameComplete
        ' Lookup is by exact host in wotblocklist, and siteadd keeps the last blocklist entry that
        ' contains the host, which is then passed to the notification's argument action.
        If AppSettings.wotblocklist.Contains(browser.Source.Host) Then
            Dim siteadd As String = ""
            For Each site As String In AppSettings.wotblocklist
                If site.Contains(browser.Source.Host) Then
                    siteadd = site
                End If
            Next
            ' Hosts the user has allowed before load normally and only get a warning notice.
            If MainForm.AllowList.Contains(browser.Source.Host) Then
                MainForm.NotifyUser("WARNING: " & browser.Source.Host & " is not trustworthy but you have allowed it in the past. Beware of any danger.", My.Resources.malware, Nothing, "", Nothing)

            Else
                If LastWarnedURL <> browser.Source.Host Then
                    ' The warning page replaces the current document through document.write. The
                    ' unblock placeholder is swapped for a call carrying the encoded host and URL,
                    ' double quotes are backslash-escaped, and newlines are removed so the whole
                    ' markup fits in one double-quoted script string.
                    browser.ExecuteJavascript("document.open();document.write(" & Chr(34) & File.ReadAllText(Application.StartupPath & "\newtab\warning.html").Replace("melvatra.unBlock", "melvatra.unblockSite('" & EncodeWarningScriptArgument(browser.Source.Host) & "','" & EncodeWarningScriptArgument(browser.Source.ToString) & "')").Replace(Chr(34), Chr(92) & Chr(34)).Replace(vbNewLine, "").Replace(Environment.NewLine, "") & Chr(34) & ");document.close();")
                Else
                    LastWarnedURL = browser.Source.Host
                End If
                mytabitem.Text = "Warning!"
                MainForm.NotifyUserWithArgument("WARNING: " & browser.Source.Host & " is not trustworthy. It is reccomended you leave this site soon!", My.Resources.malware, Sub(x)

                                                                                                                                                                                  End Sub, siteadd, "Allow it", Nothing)
            End If
        End If

        ' BrowserDone is raised for every completed frame, subframes included, before the
        ' main-frame-only work below.
        RaiseEvent BrowserDone()

        Try
            GetAllofElement()
        Catch ex As Exception

        End Try

        ' Session saving and memory trimming run only for the main frame, and saving is skipped
        ' while the main form is shutting down.
        If e.IsMainFrame Then
            PageDoneRoutine(e)
            browser.ReduceMemoryUsage()
            If MainForm.GetMainformHook.isShuttingDownMainForm = False Then
                mytab.SaveSession()
            End If

        End If
        refreshpage.Image = IIf(Functions.ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), Functions.SetPixels(Color.White, My.Resources.refresh), My.Resources.refresh)
        If browser.Source.ToString.StartsWith("file://") And Not browser.Source.ToString.Contains(".") Then
            UpdateFileViewer()
        End If
        Try
        Catch ex As Exception

        End Try

    End Sub

    ' Encodes a value for a single-quoted script string inside the warning page markup,
    ' which is itself written out through a double-quoted document.write string.
    Private Shared Function EncodeWarningScriptArgument(value As String) As String
        ' Output must survive two decoding steps: the outer double-quoted document.write string
        ' and the inner single-quoted argument. Encoded values never contain quotes, so the later
        ' quote escaping of the markup does not touch them.
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In value
            ' Only ASCII letters, digits, "." and "-" pass through unchanged. AscW < 128 keeps
            ' Unicode letters out, and a character above the Basic Multilingual Plane becomes two
            ' escapes, one per UTF-16 unit.
            If AscW(c) < 128 AndAlso (Char.IsLetterOrDigit(c) OrElse c = "."c OrElse c = "-"c) Then
                sb.Append(c)
            Else
                sb.Append("\\u").Append(AscW(c).ToString("x4"))
            End If
        Next
        Return sb.ToString()
    End Function
End Class
