' Handles a browser tab's page events and chrome: it renders local folders as an HTML file list,
' reacts when a page finishes loading or fails, and keeps the tab's icon, title, history,
' favorites star and button colors current. Most methods are driven by Awesomium WebControl events
' on browser. PageDoneRoutine and the LoadIconTimer tick start the FaviconGrabberTab worker, and
' that worker's completion handler sets the tab image and caches it in FaviconMap. The file viewer
' builds HTML in VB strings and pushes it into the page with ExecuteJavascript, so each inserted
' value passes through MarkupText or ScriptArgument. The context menu handler stores its info in
' cminfo, which the menu item click handlers read later.
Imports System.IO
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.Threading
Imports System.ComponentModel

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Prepares text for HTML that will sit inside a double-quoted JavaScript string literal.
    ''' HtmlEncode turns quotes and angle brackets into entities so they cannot end the literal or
    ''' open tags. Backslashes are doubled and CR/LF become \r and \n so the literal stays on one
    ''' line and reads them back. Example: C:\Users becomes C:\\Users, which the script turns back
    ''' into C:\Users.
    ''' </summary>
    Private Shared Function MarkupText(value As String) As String
        Return System.Net.WebUtility.HtmlEncode(value).Replace("\", "\\").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function

    Private Shared Function ScriptArgument(value As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In value
            If (c >= "a"c AndAlso c <= "z"c) OrElse (c >= "A"c AndAlso c <= "Z"c) OrElse (c >= "0"c AndAlso c <= "9"c) OrElse c = "/"c OrElse c = ":"c OrElse c = "."c OrElse c = "_"c OrElse c = "-"c OrElse c = " "c Then
                sb.Append(c)
            Else
                ' The doubled backslash is needed because the text passes through two script
                ' string literals before the link runs.
                sb.Append("\\u").Append(AscW(c).ToString("x4"))
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Lists the folder the tab is showing as clickable rows. It exits quietly when the document is
    ''' not ready or the source is not an existing directory. Any exception ends the listing without
    ''' a message.
    ''' </summary>
    Sub UpdateFileViewer()
        Try
            If Not browser.IsDocumentReady Then Exit Sub
            mytabitem.Text = "Loading files..."
            Dim path = browser.Source.ToString.Replace("file:///", "").Replace("/", "\").Replace("%20", " ")
            If Not Directory.Exists(path) Then Exit Sub
            browser.ExecuteJavascript("document.body.innerHTML = ""<center><h2 style=\""width:100%;color:dodgerblue\"" >Loading files...</h2></center>"";")
            ' In these VB strings, \"" yields \", which the JavaScript literal reads as a plain
            ' quote in the HTML attribute.
            Dim es = "<style>* {-webkit-transition:all .2s;transition:all .2s;font-family:segoe ui light;color:dodgerblue} body {background-color:rgb(235,235,235);overflow-x:hidden;margin:0;padding:0;}img {vertical-align:middle;margin:3px;} .item{box-shadow:0px 0px 2px dodgerblue;width:93%;background-color:rgb(253,253,253);border:1px solid dodgerblue;border-top:none;text-align:left;padding:5px;} a{vertical-align:bottom;text-decoration:none;color:dodgerblue;font-weight:100;margin:0px;} a:hover {font-weight:700} #top {width:100%;border-bottom:1px solid silver;color:white;background-color:dodgerblue;padding:10px}</style><div id=\""top\""><h3 style=\""color:white\"">Index of " & MarkupText(browser.Source.ToString.Replace("file:///", "").Replace("%20", " ")) & "</h3></div><br>"
            Try
                Dim cleansource = browser.Source.ToString.Substring(0, browser.Source.ToString.Length - 1)
                ' If building the Go up row throws, the inner Catch leaves it out and the listing
                ' still renders.
                es += "<center><div class=\""item\""><a href=\""" & MarkupText(browser.Source.ToString.Substring(0, cleansource.LastIndexOf("/")).Replace("file:///", "").Replace("%20", " ")) & "\"">Go up</a><a style=\""float:right;margin:4px;margin-top:0px\"" href=\""javascript:melvatra.pasteFile('" & ScriptArgument(path.Replace("\", "/")) & "')\"">Paste</a><a style=\""float:right;margin:4px;margin-top:0px\"" href=\""javascript:melvatra.newFolder('" & ScriptArgument(path.Replace("\", "/")) & "')\"">New folder</a></div></center>"
            Catch ex As Exception

            End Try
            ' Replaces the loading text with the header. Each folder row and file row is then
            ' appended with its own innerHTML += call: folders first, then files.
            browser.ExecuteJavascript("document.body.innerHTML = """ & es & """;")
            For i = 0 To Directory.GetDirectories(path).Length - 1
                Dim el As String = ""
                ' Folders share one embedded icon resource. Delete, Copy and Move call page script
                ' functions with the escaped full path, with backslashes turned into forward
                ' slashes.
                el = "<center><div class=\""item\""><img width=\""20\"" height=\""20\"" src=\""data:image/png;base64," & Functions.ImageToBase64String(My.Resources.folder_color) & "\"" /><a href=\""file:///" & MarkupText(Directory.GetDirectories(path)(i)) & "\"">" & MarkupText(Directory.GetDirectories(path)(i).Substring(Directory.GetDirectories(path)(i).LastIndexOf("\") + 1)) & "</a><a href=\""javascript:melvatra.deleteFile('" & ScriptArgument(Directory.GetDirectories(path)(i).Replace("\", "/")) & "')\""" & " style=\""margin:4px;float:right\"">Delete</a><a href=\""javascript:melvatra.copyFile('" & ScriptArgument(Directory.GetDirectories(path)(i).Replace("\", "/")) & "')\""" & " style=\""margin:4px;float:right\"">Copy </a><a href=\""javascript:melvatra.moveFile('" & ScriptArgument(Directory.GetDirectories(path)(i).Replace("\", "/")) & "')\""" & " style=\""margin:4px;float:right\"">Move </a></div></center>"
                browser.ExecuteJavascript("document.body.innerHTML += """ & el & """;")
            Next
            For i = 0 To Directory.GetFiles(path).Length - 1
                Dim el As String = ""
                ' Each file gets the system icon associated with it, embedded as base64 PNG data.
                el = "<center><div class=\""item\""><img width=\""20\"" height=\""20\"" src=\""data:image/png;base64," & Functions.ImageToBase64String(Icon.ExtractAssociatedIcon(Directory.GetFiles(path)(i)).ToBitmap) & "\"" /><a href=\""file:///" & MarkupText(Directory.GetFiles(path)(i)) & "\"">" & MarkupText(Directory.GetFiles(path)(i).Substring(Directory.GetFiles(path)(i).LastIndexOf("\") + 1)) & "</a><a href=\""javascript:melvatra.deleteFile('" & ScriptArgument(Directory.GetFiles(path)(i).Replace("\", "/")) & "')\""" & " style=\""margin:4px;float:right\"">Delete</a><a href=\""javascript:melvatra.copyFile('" & ScriptArgument(Directory.GetFiles(path)(i).Replace("\", "/")) & "')\""" & " style=\""margin:4px;float:right\"">Copy </a><a href=\""javascript:melvatra.moveFile('" & ScriptArgument(Directory.GetFiles(path)(i).Replace("\", "/")) & "')\""" & " style=\""margin:4px;float:right\"">Move </a></div></center>"
                browser.ExecuteJavascript("document.body.innerHTML += """ & el & """;")
            Next
            ' The page title is added after all rows, and the tab image is switched to the folder
            ' icon at the end.
            browser.ExecuteJavascript("document.body.innerHTML += ""<br>""; document.head.innerHTML += ""<title>Index of " & MarkupText(path) & "</title>"";")
            mytabitem.TabImage.Image = My.Resources.folder_color
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs after a page finishes loading. It starts a favicon fetch unless one is already running
    ''' and requests page info. It then updates the favorites star, fills in version text on the
    ''' local start and about pages, adjusts install links on userscript sites, refreshes the
    ''' back/forward buttons, records history and may check passwords.
    ''' </summary>
    Sub PageDoneRoutine(e As FrameEventArgs)
        'this is called once the page has been completely loaded
        If Not FaviconGrabberTab.IsBusy Then FaviconGrabberTab.RunWorkerAsync(browser.Source.ToString)
        browser.RequestPageInfo()
        ' The star turns yellow at the first favorite whose text contains the current URL. With no
        ' favorites, the star image is left unchanged.
        For i = 0 To AppSettings.Favorites.Count - 1
            If AppSettings.Favorites(i).Contains(browser.Source.ToString) Then
                fav.Image = My.Resources.NewStarYellow
                Exit For
            Else
                fav.Image = My.Resources.NewStar
            End If
        Next
        If browser.IsDocumentReady Then
            ' Only the bundled local start and about pages have the version and versionid elements
            ' that these scripts fill.
            If browser.Source.ToString.Contains("file:///") And (browser.Source.ToString.Contains("newtab/about.html") Or browser.Source.ToString.Contains("newtab/newtab.html")) Then
                browser.ExecuteJavascript("document.getElementById(""version"").innerHTML = ""Version " & AppVersion.ToString & """;")
                If MainForm.IsNeedingUpdate Then
                    browser.ExecuteJavascript("document.getElementById(""versionid"").innerHTML = ""MelvaTra is out of date! Please update soon."";")
                    ' Scanning the notifications for this text shows the update notice only once,
                    ' however many pages load.
                    Dim alreadyexists As Boolean = False
                    For Each noti As Notification In MainForm.MyNotifications
                        If noti.Label1.Text.Contains("MelvaTra just got better") Then
                            alreadyexists = True
                            Exit For
                        End If
                    Next
                    If Not alreadyexists Then
                        MainForm.NotifyUser("MelvaTra just got better! Click to the right to update!", My.Resources.MelvaTra, AddressOf MainForm.UpdateMelvaTra, "Update now!")
                    End If
                Else
                    browser.ExecuteJavascript("document.getElementById(""versionid"").innerHTML = ""MelvaTra is up to date. Thanks for keeping your browser on the latest version!"";")
                End If
            ElseIf browser.Source.ToString.Contains("greasyfork.org/en/scripts/") Then
                'Correct GreasyFork install link behavior
                If AppSettings.GreasyForkDownload Then
                    ' Adds a download attribute to the first install link, so the link is saved as
                    ' a file rather than opened.
                    browser.ExecuteJavascript("document.getElementsByClassName(""install-link"")[0].setAttribute(""download"","""");")
                End If
            ElseIf browser.Source.ToString.Contains("openuserjs.org/scripts/") Then
                If AppSettings.GreasyForkDownload Then
                    browser.ExecuteJavascript("document.getElementsByClassName(""btn btn-info pull-right"")[0].setAttribute(""download"","""");")
                End If
            End If
        End If
        ' A button with history shows a white-tinted icon when the tab color's contrast color is
        ' white, and the plain icon otherwise. A disabled button gets a silver-tinted icon.
        If browser.CanGoBack Then
            back.Enabled = True
            back.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.back), My.Resources.back)
        Else
            back.Enabled = False
            back.Image = SetPixels(Color.Silver, My.Resources.back)
        End If
        If browser.CanGoForward Then
            forward.Enabled = True
            forward.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.forward), My.Resources.forward)
        Else
            forward.Enabled = False
            forward.Image = SetPixels(Color.Silver, My.Resources.forward)
        End If
        ' History entries are stored as title@url, newest first. A page is added only when the
        ' newest entry does not contain its URL, so reloads do not repeat it. An empty list always
        ' receives the page, whatever HistoryOn is set to.
        If AppSettings.History.Count > 0 Then
            If AppSettings.HistoryOn Then
                If Not AppSettings.History(0).Contains(browser.Source.ToString) Then
                    AppSettings.History.Insert(0, browser.Title & "@" & browser.Source.ToString)
                End If
            End If
        Else
            AppSettings.History.Insert(0, browser.Title & "@" & browser.Source.ToString)
        End If
        Try
            ' When the list reaches exactly 200 entries, the last one is dropped, leaving 199.
            If AppSettings.History.Count = 200 Then
                AppSettings.History.RemoveAt(199)
            End If
        Catch ex As Exception

        End Try
        If AppSettings.PasswordsOn And browser.IsDocumentReady Then
            CheckPasswords()
        End If
    End Sub
    Private Sub browser_LoadingFrameFailed(sender As Object, e As LoadingFrameFailedEventArgs) Handles browser.LoadingFrameFailed
        'take a look at what caused this failure to load
        'this is a sub to a WebControl event
        Select Case e.ErrorCode
            Case CType(-6, NetError), CType(-300, NetError)
                browser.LoadHTML(CreateErrorPage("MelvaTra could not load the requested page!<br>It seems you have entered an invalid URL. Please try another site."))
                urlbar.Text = "melvatra://error"
                Exit Select
            Case CType(-10, NetError)
                browser.LoadHTML(CreateErrorPage("Sorry, but someone says you're not allowed on this site. Don't shoot the messenger."))
                urlbar.Text = "melvatra://error"
                Exit Select
            Case CType(-309, NetError)
                browser.LoadHTML(CreateErrorPage("This page contained too many redirects which could be unsafe. For your security, MelvaTra will not load this page! Sorry."))
                urlbar.Text = "melvatra://error"
                Exit Select
            Case CType(-106, NetError)
                browser.LoadHTML(CreateErrorPage("MelvaTra cannot load this page because you are not connected to the internet!"))
                urlbar.Text = "melvatra://error"
                Exit Select
            Case CType(-769, NetError)
                browser.LoadHTML(CreateErrorPage("This page could not be loaded due to DNS errors. Either you are not connected to the internet or the server is damaged."))
                urlbar.Text = "melvatra://error"
                Exit Select
        End Select
    End Sub
    ''' <summary>
    ''' The error page of melvatra://error (NewTab.5.vb) with msg as its text; msg may hold HTML.
    ''' </summary>
    Public Shared Function CreateErrorPage(msg As String) As String
        ' msg is inserted without encoding. Chr(34) supplies the attribute quotes, and the
        ' homepage link points to newtab\newtab.html under Application.StartupPath.
        Return "<!DOCTYPE html> <html> <head><title>Error!</title></head> <body name=" & Chr(34) & "MelvaTra Error" & Chr(34) & " bgcolor=" & Chr(34) & "lightgray" & Chr(34) & "><center style=" & Chr(34) & "position: relative;top: 50%;transform:translateY(-50%);" & Chr(34) & "> <h1 style=" & Chr(34) & "font-family:'segoe ui';font-size:150%" & Chr(34) & ">Well, this ain't good.!</h1><br><br><h2 style=" & Chr(34) & "font-family:'segoe ui';font-size:120%" & Chr(34) & ">" & msg & "<br><br><a href=" & Chr(34) & "https://www.google.com/" & Chr(34) & ">Go to Google!</a><br><a href=" & Chr(34) & "file:///" & Application.StartupPath & "\newtab\newtab.html" & Chr(34) & ">Or to the MelvaTra homepage!</a></h2> </center></body> </html>"
    End Function

    ''' <summary>
    ''' When the renderer stops responding, it stops the load and waits 100 ms on the UI thread. It
    ''' then tells the user and calls Reload(True).
    ''' </summary>
    Private Sub browser_ResponsiveChanged(sender As Object, e As ResponsiveChangedEventArgs) Handles browser.ResponsiveChanged
        If Not e.IsResponsive Then 'if the page lags
            browser.Stop()
            Threading.Thread.Sleep(100)
            MainForm.NotifyUser("A tab's renderer process has become unresponsive and will attempt to reload!", My.Resources.nuclear)
            browser.Reload(True)
        End If
    End Sub

    Private Sub browser_ShowCreatedWebView(sender As Object, e As ShowCreatedWebViewEventArgs) Handles browser.ShowCreatedWebView
        'for those of you that did not know, browsers can ask if the new target can be shown INSIDE the current window
        'so we do show it as a new tab unless we have to show it as a popup
        If Not e.IsPopup Then
            ' The new tab is added at the end, then moved in the tab panel to sit directly after
            ' this tab.
            mytab.AddTab(e.TargetURL.ToString, True)
            mytab.TabStrip.TabPanel.Controls.SetChildIndex(mytab.Tabs(mytab.Tabs.Count - 1), mytab.TabStrip.TabPanel.Controls.GetChildIndex(mytabitem) + 1)
        Else
            'Popups hog the new tab when you return from them. Therefore, they are ridiculously easy to make a mess of.
            If AppSettings.BlockPopups = False Then
                ShowPopup(e.TargetURL.ToString)
            Else
                ' With popups blocked, the notification carries the target URL, so its button can
                ' still open the popup through ShowPopup.
                MainForm.NotifyUserWithArgument("One or more popups have been blocked to go to " & e.TargetURL.Host, My.Resources.MelvaTra, AddressOf ShowPopup, e.TargetURL.ToString, "Show popup...")
            End If
        End If
    End Sub
    Public Sub ShowPopup(url As String) 'separate these for anyone who wishes to fix popups
        Dim myp As New Popup(url, True)
        myp.Show()
        myp.BringToFront()
    End Sub

    Private Sub browser_PrintFailed(sender As Object, e As PrintOperationEventArgs) Handles browser.PrintFailed
        MainForm.NotifyUser("Printing failed!", My.Resources.print)
    End Sub

    ''' <summary>
    ''' Prompt and confirm dialogs fall into empty branches and are not marked handled. Only the
    ''' remaining dialogs are shown by this tab.
    ''' </summary>
    Private Sub browser_ShowJavascriptDialog(sender As Object, e As JavascriptDialogEventArgs) Handles browser.ShowJavascriptDialog
        If e.DialogFlags.HasFlag(JSDialogFlags.HasPromptField) Then
            'For now, I have disabled prompt dialogs. Their use is being abused, and they are terribly unsecure.
            'PROMPT DIALOGS: Some of these were used to spam the user without giving MelvaTra a chance to stop the popups early.
        ElseIf e.DialogFlags.HasFlag(JSDialogFlags.HasCancelButton) Then
            'disable confirm dialogs because they pretty much can't be used
        Else 'if e.IsBeforeUnloadDialog
            If Not BlockDialogs Then
                dialogcount += 1
                ' The last argument turns True from the second dialog on. An Ignore result sets
                ' BlockDialogs, after which later dialogs from this tab are swallowed.
                If MessageBox.ShowMessage("Message from " & browser.Title, e.Message, My.Resources.MelvaTra, ParentForm, "OK", False, IIf(dialogcount > 1, True, False)) = DialogResult.Ignore Then
                    BlockDialogs = True
                End If
            End If
            ' Set even when blocked, so the page never shows its own dialog for these.
            e.Handled = True
            'ALERT DIALOGS: Ads like showing giant popups and the like to trick users into installing malware. After the first message, the user can choose to block the rest from this tab.
        End If
    End Sub

    Private Sub browser_TargetURLChanged(sender As Object, e As UrlEventArgs) Handles browser.TargetURLChanged
        ToolTipLab.Text = e.Url.ToString 'this is when we present our fancy link info
    End Sub
    ''' <summary>
    ''' Asks the web core to destroy views no longer wrapped by a control. Failures are ignored
    ''' because this runs on every timer tick.
    ''' </summary>
    Public Sub TakeOutTheTrash()
        Try
            WebCore.DestroyUnwrappedViews()
        Catch ex As Exception
            'if you can't destroy, that's fine, skip to the good part
        End Try
    End Sub

    Private Sub browser_WindowClose(sender As Object, e As WindowCloseEventArgs) Handles browser.WindowClose
        'this is when the browser wants to close, so we close the tab
        mytabitem.BeginCloseTab(True)
    End Sub

    Private Sub browser_TitleChanged(sender As Object, e As TitleChangedEventArgs) Handles browser.TitleChanged
        mytabitem.Text = e.Title 'update the tab's title when the browser title changes
    End Sub
    ''' <summary>
    ''' Each tick cleans up views and restarts noticenter.exe from the startup folder if it is not
    ''' running. While the page loads, the tick animates the tab icon. Once loading ends and a
    ''' loading frame is still showing, it fetches the favicon. Every tenth tick it forces a garbage
    ''' collection.
    ''' </summary>
    Private Sub LoadIconTimer_Tick(sender As Object, e As System.EventArgs) Handles LoadIconTimer.Tick
        TakeOutTheTrash()
        Try
            If Process.GetProcessesByName("noticenter").Length <= 0 Then
                Process.Start(Application.StartupPath & "\noticenter.exe")
            End If
        Catch ex As Exception

        End Try
        If browser.IsLoading Then

            ' Before the document is ready, the _findingicons frames play at 70 ms. After it is
            ' ready, the _loadingicons frames play at 35 ms.
            If browser.IsDocumentReady Then
                LoadIconTimer.Interval = 35
                mytabitem.TabImage.Image = _loadingicons(_loadingindex)
            Else
                LoadIconTimer.Interval = 70
                mytabitem.TabImage.Image = _findingicons(_loadingindex)
            End If
            _loadingindex += 1 'increment the index counter
            ' The index wraps at 18, so both frame arrays need at least 18 images.
            If _loadingindex = 18 Then _loadingindex = 0 'wrap around to the first icon

            If AppSettings.GetWOTRatings Then
                ' A lookup starts only when the host differs from the last one looked up and the
                ' worker is idle. LastWOTURL is set before starting, so the same host is not
                ' requested twice.
                If Not LastWOTURL = browser.Source.Host.ToString Then
                    If Not WOTAPIGet.IsBusy Then
                        LastWOTData = ""
                        LastWOTURL = browser.Source.Host
                        WOTAPIGet.RunWorkerAsync(browser.Source.Host)
                    End If
                Else
                    Try
                    Catch ex As Exception

                    End Try
                End If
            End If
        Else
            ' Reaching this branch with a loading frame still showing means the icon was not
            ' replaced after the load, so the favicon is fetched again.
            If _loadingicons.Contains(mytabitem.TabImage.Image) Then
                If Not FaviconGrabberTab.IsBusy Then
                    FaviconGrabberTab.RunWorkerAsync(browser.Source.ToString) 'grab the page icon if we stop seeing ourselves in the load sequence.. we probably forgot
                End If
            End If
        End If

        ' The counter resets to 0 and is then incremented to 1, so a collection happens once every
        ' 10 ticks.
        If _timercount = 10 Then
            GC.Collect()
            _timercount = 0
        End If
        _timercount += 1
    End Sub

    ''' <summary>
    ''' Adds the host to the shared MainForm.AllowList and reloads the page. If the host is already
    ''' listed, nothing happens and the page does not reload.
    ''' </summary>
    Public Sub AllowWOTSite(host As String)
        'used to reload a site without disabling WOT for everybody
        If Not MainForm.AllowList.Contains(host) Then
            MainForm.AllowList.Add(host)
            browser.Reload(True)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. When the network is unavailable, the globe resource is returned
    ''' instead of a fetched icon.
    ''' </summary>
    Private Sub FaviconGrabber_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles FaviconGrabberTab.DoWork
        If My.Computer.Network.IsAvailable Then
            LastFaviconURL = e.Argument
            Dim ico As Image = Functions.GetFavicon(e.Argument)
            e.Result = ico
        Else
            e.Result = My.Resources.globe
        End If
    End Sub

    ''' <summary>
    ''' Runs after the worker finishes and shows the result, scaled to 19x19, as the tab icon.
    ''' </summary>
    Private Sub FaviconGrabber_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles FaviconGrabberTab.RunWorkerCompleted
        'tab icon (basic icon for background tabs)
        mytabitem.TabImage.Image = ResizeImage(e.Result, New Drawing.Size(19, 19), True)

        mytabitem.Refresh()
        GC.Collect()
        Try
            ' Caches the icon under the current source URL. Only the first icon for a URL is kept,
            ' and errors while adding are ignored.
            If Not FaviconMap.ContainsKey(browser.Source.ToString) Then
                FaviconMap.Add(browser.Source.ToString, e.Result)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recolors the toolbar, extension and favorite buttons from AppSettings.TabColor. Normal uses
    ''' the tab color; hover and pressed use offsets of 20 and -20, and each border matches its
    ''' fill. Icons are white-tinted when the contrast color is white.
    ''' </summary>
    Sub UpdateColors()
        Dim btns As New List(Of ExButton)
        btns.AddRange({back, forward, refreshpage, homepage, abmenubtn, allfavs})
        For Each btn In btns
            btn.NormalColor1 = AppSettings.TabColor
            btn.NormalColor2 = AppSettings.TabColor
            btn.NormalBorder = btn.NormalColor1
            btn.HoverColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, 20)
            btn.HoverColor2 = btn.HoverColor1
            btn.HoverBorder = btn.HoverColor1
            btn.MouseDownColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, -20)
            btn.MouseDownColor2 = btn.MouseDownColor1
            btn.MouseDownBorder = btn.MouseDownColor1
        Next
        For Each btn As ExButton In ExtensionsPanel.Controls
            btn.NormalColor1 = AppSettings.TabColor
            btn.NormalColor2 = AppSettings.TabColor
            btn.NormalBorder = btn.NormalColor1
            btn.HoverColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, 20)
            btn.HoverColor2 = btn.HoverColor1
            btn.HoverBorder = btn.HoverColor1
            btn.MouseDownColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, -20)
            btn.MouseDownColor2 = btn.MouseDownColor1
            btn.MouseDownBorder = btn.MouseDownColor1
        Next
        Try
            ' A control in favbar that is not a Favorite ends this loop through the Catch, leaving
            ' the rest of the recoloring to run.
            For Each btn As Favorite In favbar.Controls
                btn.NormalColor1 = AppSettings.TabColor
                btn.NormalColor2 = AppSettings.TabColor
                btn.NormalBorder = btn.NormalColor1
                btn.HoverColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, 20)
                btn.HoverColor2 = btn.HoverColor1
                btn.HoverBorder = btn.HoverColor1
                btn.MouseDownColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, -20)
                btn.MouseDownColor2 = btn.MouseDownColor1
                btn.MouseDownBorder = btn.MouseDownColor1
            Next
        Catch ex As Exception

        End Try

        favbar.BackColor = AppSettings.TabColor
        favbar.ForeColor = ContrastColor(AppSettings.TabColor)

        If back.Enabled Then
            back.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.back), My.Resources.back)
        Else
            back.Image = SetPixels(Color.Silver, My.Resources.back)
        End If
        If forward.Enabled Then
            forward.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.forward), My.Resources.forward)
        Else
            forward.Image = SetPixels(Color.Silver, My.Resources.forward)
        End If
        ' Picks the refresh or stop icon depending on what the button currently shows, then tints
        ' it to match the tab color.
        If refreshpage.Image Is My.Resources.refresh Or refreshpage.Image Is SetPixels(Color.White, My.Resources.refresh) Then
            refreshpage.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.refresh), My.Resources.refresh)
        Else
            refreshpage.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.stopicon), My.Resources.stopicon)
        End If

        homepage.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.home), My.Resources.home)
        If ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255) Then
            mytabitem.TabClose.Image = SetPixels(Color.White, My.Resources.closetabicon)
        Else
            mytabitem.TabClose.Image = My.Resources.closetabicon
        End If

        ExtensionLauncher.Image = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), SetPixels(Color.White, My.Resources.puzzle), My.Resources.puzzle)

        ' The URL bar panel color is derived from the tab color by four nested AvgColor passes.
        ' The text box then copies it.
        urlbarpanel.BackColor = AvgColor(AvgColor(AvgColor(AvgColor(AppSettings.TabColor))))
        Threading.Thread.Sleep(10)
        urlbar.BackColor = urlbarpanel.BackColor 'we have a few  promises about colors, oh yes

        Me.Invalidate()
    End Sub
    Private Sub urlbar_LostFocus(sender As Object, e As System.EventArgs) Handles urlbar.LostFocus
        ' The autocomplete list is hidden whenever the address bar loses focus.
        AutoCompleteLB.Visible = False
    End Sub
    Private Sub urlbar_Enter(sender As Object, e As System.EventArgs) Handles urlbar.Enter
        urlbar.SelectAll()
    End Sub

    Private Sub ShareThisPageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShareThisPageToolStripMenuItem.Click
        ' Opens the share window with this tab's current URL and a reference to this tab.
        Dim Share As New Share(browser.Source.ToString, Me)
        Share.Show()
        Share.BringToFront()
    End Sub
    ''' <summary>
    ''' Keeps Awesomium's default menu from showing and opens BrowserContext instead. All items are
    ''' first made visible, then whole groups are hidden: link items when there is no link, image
    ''' items when the target is not an image, and selection items when nothing is selected.
    ''' </summary>
    Private Sub browser_ShowContextMenu(sender As Object, e As ContextMenuEventArgs) Handles browser.ShowContextMenu
        ' Stored for the item click handlers, which read the link URL from the last right-click.
        cminfo = e.Info
        e.Handled = True 'important to let the contextmenu open
        'Use cminfo.MouseX and cminfo.MouseY if you want the location of a right click
        For Each stripitem As ToolStripItem In BrowserContext.Items 'make sure everything is visible
            stripitem.Visible = True
        Next
        If cminfo.HasLinkURL = False Then
            OpenToolStripMenuItem.Visible = False
            OpenInNewTabToolStripMenuItem.Visible = False
            OpenInNewWindowToolStripMenuItem.Visible = False
            CopyLinkURLToolStripMenuItem.Visible = False
            ToolStripSeparator1.Visible = False
            BookmarkThisLinkToolStripMenuItem.Visible = False
            TranslateThisLinkToolStripMenuItem.Visible = False
        End If
        If Not cminfo.MediaType = MediaType.Image Then
            CopyImageToolStripMenuItem.Visible = False
            OpenImageInNewTabToolStripMenuItem.Visible = False
            CopyImageURLToolStripMenuItem.Visible = False
            UseImageAsThemeToolStripMenuItem.Visible = False
            SToolStripMenuItem.Visible = False
            ToolStripSeparator4.Visible = False
        End If
        If cminfo.HasSelection = False Then
            ReadSelectedText.Visible = False
            TranslateSelectionToolStripMI.Visible = False
            SearchGoogleForToolStripMenuItem.Visible = False
            SearchGoogleForToolStripMenuItem.Text = "Search Google for "
        Else
            ' Long selections are cut in the label. Example: a 40-character selection shows its
            ' first 29 characters plus an ellipsis. A selection of exactly 30 characters is shown
            ' whole.
            If cminfo.SelectionText.Length > 30 Then
                SearchGoogleForToolStripMenuItem.Text = "Search Google for " & Chr(34) & cminfo.SelectionText.Substring(0, 29) & "..." & Chr(34)
            Else
                SearchGoogleForToolStripMenuItem.Text = "Search Google for " & Chr(34) & cminfo.SelectionText & Chr(34)
            End If
        End If
        BrowserContext.Show(MousePosition)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Navigates this tab to the link from the last context menu.
        browser.Source = cminfo.LinkURL
    End Sub
    Private Sub OpenInNewTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenInNewTabToolStripMenuItem.Click
        mytab.AddTab(cminfo.LinkURL.ToString, True)
        ' Places the new tab right after this one, the same way new windows opened by pages are
        ' placed.
        mytab.TabStrip.TabPanel.Controls.SetChildIndex(mytab.Tabs(mytab.Tabs.Count - 1), mytab.TabStrip.TabPanel.Controls.GetChildIndex(mytabitem) + 1)
    End Sub
    Private Sub CopyLinkURLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyLinkURLToolStripMenuItem.Click
        ' Copies the last right-clicked link to the clipboard as text.
        Clipboard.SetText(cminfo.LinkURL.ToString)
    End Sub
End Class
