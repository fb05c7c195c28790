' Hosts an extension's popup page in a borderless, arrow-shaped window anchored under the
' extension's button, and exposes a global JavaScript API object to that page. ShowExtension
' records the tab and extension, makes sure the API objects are bound, sizes the form and loads
' the extension's popup.html. InitializeExtension creates nested JS objects and binds their method
' names to the handler delegates declared below, which act on the owning tab, the main form and
' the shared settings. The ExtensionAPIsInit flag is the state shared across load, console, crash
' and show events: a console error about the missing global object, or a crash, leads to a rebind
' and reload. Losing focus hides the popup and blanks its document.
Imports System.Threading
Imports LanneVan.TabShapes
Public Class ExtensionForm
#Region "Mid Tab Management"
    ''' <summary>
    ''' The tab the popup was last opened from; the API handlers act on it, so it must be set by
    ''' ShowExtension before any handler runs.
    ''' </summary>
    Public MyTabPage As NewTab
    ''' <summary>
    ''' The extension button the popup belongs to; its position drives where the form is placed on
    ''' screen.
    ''' </summary>
    Public MyExtension As Extension
    ''' <summary>
    ''' Filled from the tab only on the first ShowExtension call and kept afterwards.
    ''' </summary>
    Public mytabcontrol As TabControl
    ''' <summary>
    ''' Window class style bit OR-ed into CreateParams so the system draws a shadow under the
    ''' borderless form.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
#End Region
#Region "Load"
    Private Sub ExtensionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clips the window to the arrow-shaped path so only that outline is visible and clickable;
        ' SizeChanged keeps the region in step after later resizes.
        Me.Region = New Region(GetPanelWithArrowShapeRightAligned(Me.Width, Me.Height))
    End Sub
    Private Sub browser_ConsoleMessage(ByVal sender As Object, ByVal e As Awesomium.Core.ConsoleMessageEventArgs) Handles browser.ConsoleMessage
        ' A script that uses the global API object before it has been created writes an error
        ' containing this text to the console, which is taken as the sign that the bindings are
        ' missing.
        If e.Message.Contains("melvatra is not") Then
            ' Only rebinds and reloads once per missing-binding episode, so the reload cannot loop
            ' while the flag stays True.
            If ExtensionAPIsInit = False Then
                InitializeExtension()
                browser.Reload(True)
            End If
            ' The message is forwarded to the owning tab's console whether or not a rebind
            ' happened.
            MyTabPage.Console.AddMessageToConsole("Extensions: " & e.Message)
        End If
    End Sub
    Private Sub browser_Crashed(ByVal sender As Object, ByVal e As Awesomium.Core.CrashedEventArgs) Handles browser.Crashed
        MainForm.NotifyUser("Oh no! The extensions have crashed and will attempt to reload!", My.Resources.nuclear, Nothing, "", Nothing)
        ' Clearing the flag lets the next missing-object console error or ShowExtension call
        ' recreate the bindings in the restarted view.
        ExtensionAPIsInit = False
        browser.Reload(True)
    End Sub
    Private Sub browser_LoadingFrameComplete(ByVal sender As Object, ByVal e As Awesomium.Core.FrameEventArgs) Handles browser.LoadingFrameComplete
        Try
            ' Re-anchors the form after each frame load using the same formula as ShowExtension;
            ' the empty Catch covers loads that finish before MyTabPage or MyExtension are set,
            ' such as the constructor's initial page.
            Location = MyTabPage.PointToScreen(New Point(MyTabPage.ExtensionsPanel.Location.X + MyExtension.Location.X + MyExtension.Width - Width + 7, 30))
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ExtensionForm_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LostFocus, browser.LostFocus
        ' Hiding comes first so the popup disappears even if the script call below fails, which On
        ' Error Resume Next then ignores.
        Visible = False
        On Error Resume Next
        ' Overwrites the popup's document with an empty page so its scripts stop and the next
        ' ShowExtension starts from a fresh load.
        browser.ExecuteJavascript("document.write(""<!DOCTYPE html><html><head></head><body></body></html>"");")
    End Sub
    Private Sub ExtensionForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' The path is built one pixel smaller than the form so the outline stroke falls inside the
        ' clipping region set from the full size.
        e.Graphics.DrawPath(Pens.Silver, GetPanelWithArrowShapeRightAligned(Me.Width - 1, Me.Height - 1))
        ' Redraws one slanted edge of the arrow tip near the top right corner, from (Width-28, 8)
        ' up to (Width-20, 0).
        e.Graphics.DrawLine(Pens.Silver, Width - 28, 8, Width - 20, 0)
    End Sub
#End Region
#Region "Needed Functions"
    ''' <summary>
    ''' Must run before any API call from the popup, since the handlers dereference MyTabPage.
    ''' </summary>
    Public Sub ShowExtension(ByVal ex As Extension, ByVal nt As NewTab)
        MyTabPage = nt
        MyExtension = ex
        If mytabcontrol Is Nothing Then
            mytabcontrol = MyTabPage.mytab
        End If
        ' Binds the API before navigation so popup.html finds the global object on its first load;
        ' if the view is not live yet, InitializeExtension loads a blank page instead and the flag
        ' stays False.
        If ExtensionAPIsInit = False Then
            InitializeExtension()
        End If
        ' Adds 6 pixels to the extension's stored size to leave room for the border; a 300 by 200
        ' popup gives a 306 by 206 form.
        Width = ex.BackUpWidth + 6
        Height = ex.BackUpHeight + 6
        ' The popup page is always popup.html inside the extension's folder, built from
        ' extensionpath followed by mypath.
        browser.Source = New Uri(ex.extensionpath & ex.mypath & "\popup.html")
        ' Right-aligns the form under the button: with the panel at X 600, the button at X 40 and
        ' 24 wide, and a 306-wide form, X is 600+40+24-306+7 = 365, so the form's right edge is at
        ' 671, 7 pixels past the button's right edge, and Y is 30 in tab coordinates.
        Location = MyTabPage.PointToScreen(New Point(MyTabPage.ExtensionsPanel.Location.X + ex.Location.X + ex.Width - Width + 7, 30))
        Visible = True
        ' The same position is applied again after the form becomes visible, so the anchored
        ' location is what stands once it is shown.
        Location = MyTabPage.PointToScreen(New Point(MyTabPage.ExtensionsPanel.Location.X + ex.Location.X + ex.Width - Width + 7, 30))
        BringToFront()
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Windows reads CreateParams when the handle is created, so the drop shadow style
            ' takes effect from the first show.
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property
    Private Sub ExtensionForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Rebuilds the clipping region for the new size, since the region from Load only matches
        ' the size at that time, and repaints the outline.
        Region = New Region(GetPanelWithArrowShapeRightAligned(Width, Height))
        Invalidate()
    End Sub
    Private Sub browser_ResponsiveChanged(ByVal sender As Object, ByVal e As Awesomium.Core.ResponsiveChangedEventArgs) Handles browser.ResponsiveChanged
        ' When the view stops responding it is halted, the UI thread is blocked for one second,
        ' and the page is force-reloaded before the user is told.
        If e.IsResponsive = False Then
            browser.Stop()
            Thread.Sleep(1000)
            browser.Reload(True)
            MainForm.NotifyUser("The extensions have become unresponsive and will reload!", SystemIcons.Warning.ToBitmap, Nothing, "", Nothing)
        End If
    End Sub
    Private Sub Awesomium_Windows_Forms_WebControl_ShowCreatedWebView(ByVal sender As Object, ByVal e As Awesomium.Core.ShowCreatedWebViewEventArgs) Handles browser.ShowCreatedWebView
        Try
            ' Requests from the popup to open a normal window become a new tab in the owning tab's
            ' control; popup-style requests are dropped, and any failure is swallowed.
            If e.IsPopup = False Then
                MyTabPage.mytab.AddTab(e.TargetURL.ToString, True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared by ConsoleMessage, Crashed, ShowExtension and InitializeExtension; True means the
    ''' global objects and bindings below exist in the current view.
    ''' </summary>
    Public ExtensionAPIsInit As Boolean = False
    ''' <summary>
    ''' With On Error Resume Next, a failing CreateGlobalJavascriptObject or Bind is skipped and the
    ''' flag is still set to True at the end of the live branch.
    ''' </summary>
    Public Sub InitializeExtension()
        On Error Resume Next
        ' Global objects can only be created in a live view, so a non-live view gets a local blank
        ' page to start it and the flag is left False for a later call.
        If browser.IsLive = False Then
            browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\blank.html")
        Else
            If ExtensionAPIsInit = False Then
                ' The root object must be created before the dotted names under it, which are
                ' created as its child objects.
                mainapi2 = browser.CreateGlobalJavascriptObject("melvatra")
                histapi2 = browser.CreateGlobalJavascriptObject("melvatra.history")
                favapi2 = browser.CreateGlobalJavascriptObject("melvatra.favorites")
                devapi2 = browser.CreateGlobalJavascriptObject("melvatra.developer")
                topsiteapi2 = browser.CreateGlobalJavascriptObject("melvatra.topSites")
                extensionapi2 = browser.CreateGlobalJavascriptObject("melvatra.extensions")
                windowapi2 = browser.CreateGlobalJavascriptObject("melvatra.windows")
                notiapi2 = browser.CreateGlobalJavascriptObject("melvatra.notifications")
                ' The second Bind argument marks methods whose result is returned to the calling
                ' script (the getters here); the others are called without a return value. Every
                ' name on one object shares one handler, which dispatches on e.MethodName.
                mainapi2.Bind("getallURLs", True, mainhandler)
                mainapi2.Bind("getCurrentURL", True, mainhandler)
                mainapi2.Bind("getApplicationPath", True, mainhandler)
                mainapi2.Bind("getCurrentTitle", True, mainhandler)
                mainapi2.Bind("savePassword", False, mainhandler)
                mainapi2.Bind("navigateTo", False, mainhandler)
                mainapi2.Bind("addTab", False, mainhandler)
                mainapi2.Bind("addorfindTab", False, mainhandler)
                mainapi2.Bind("removeAllTabs", False, mainhandler)
                mainapi2.Bind("removeFirstTab", False, mainhandler)
                mainapi2.Bind("clearCookies", False, mainhandler)
                mainapi2.Bind("clearCache", False, mainhandler)
                mainapi2.Bind("removeDuplicateTabs", False, mainhandler)
                histapi2.Bind("clear", False, histhandler)
                histapi2.Bind("removebyurl", False, histhandler)
                histapi2.Bind("getall", True, histhandler)
                favapi2.Bind("add", False, favhandler)
                favapi2.Bind("removebyurl", False, favhandler)
                favapi2.Bind("clear", False, favhandler)
                favapi2.Bind("export", False, favhandler)
                favapi2.Bind("import", False, favhandler)
                favapi2.Bind("getall", True, favhandler)
                devapi2.Bind("injectJS", False, devhandler)
                devapi2.Bind("injectJSEx", False, devhandler)
                devapi2.Bind("injectJSwithResult", True, devhandler)
                devapi2.Bind("getCurrentSource", True, devhandler)
                devapi2.Bind("getLinks", True, devhandler)
                devapi2.Bind("getCookies", True, devhandler)
                devapi2.Bind("getImages", True, devhandler)
                devapi2.Bind("savePage", False, devhandler)
                devapi2.Bind("saveHTML", True, devhandler)
                devapi2.Bind("loadHTML", True, devhandler)
                devapi2.Bind("getAllLinkElements", True, devhandler)
                devapi2.Bind("createRSS", False, devhandler)
                topsiteapi2.Bind("add", False, tshandler)
                topsiteapi2.Bind("getall", True, tshandler)
                topsiteapi2.Bind("remove", False, tshandler)
                extensionapi2.Bind("show", False, extensionhandler)
                extensionapi2.Bind("disable", False, extensionhandler)
                extensionapi2.Bind("enable", False, extensionhandler)
                extensionapi2.Bind("getall", True, extensionhandler)
                extensionapi2.Bind("setStorage", False, extensionhandler)
                extensionapi2.Bind("getStorage", True, extensionhandler)
                windowapi2.Bind("showWindow", False, windowhandler)
                notiapi2.Bind("showMessage", False, notihandler)
                notiapi2.Bind("showMessageFunction", False, notihandler)
                notiapi2.Bind("showMessageFunctionEx", False, notihandler)
            End If
            ExtensionAPIsInit = True
        End If
    End Sub
#End Region
#Region "New API Handlers"
    Public mainapi2 As Awesomium.Core.JSObject
    ''' <summary>
    ''' Each JS object is paired with a delegate field like this one, created once per form and
    ''' passed to every Bind on that object.
    ''' </summary>
    Public mainhandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf MainJSHandler)
    ' The tab's own handler serves these calls, acting on the tab the pop-up was opened from.
    Public Sub MainJSHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        MyTabPage.MainJSHandler(sender, e)
    End Sub
    Public notiapi2 As Awesomium.Core.JSObject
    Public notihandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf NotiAPIHandler)
    ''' <summary>
    ''' Dispatches notification calls; a call whose argument count does not match its case is
    ''' ignored silently.
    ''' </summary>
    Public Sub NotiAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "showMessage"
                ' Takes exactly one argument, the message text, shown with the application's icon
                ' and no click action.
                If e.Arguments.Length = 1 Then
                    MainForm.NotifyUser(e.Arguments(0).ToString(), My.Resources.MelvaTra, Nothing, "", Nothing)
                End If
            Case "showMessageFunction"
                ' With three arguments, the first is the message text and the second and third are
                ' passed on to NotifyUserWithArgument together with DoJSonClick as the callback.
                If e.Arguments.Length = 3 Then
                    ' Matching notifications are gathered first and removed afterwards, because
                    ' removing from MyNotifications while enumerating it would break the loop; the
                    ' effect is that a repeated message replaces the earlier one instead of
                    ' stacking.
                    Dim notifs As New List(Of Notification)
                    For Each item As Notification In MainForm.MyNotifications
                        If item.Label1.Text = e.Arguments(0).ToString() Then
                            notifs.Add(item)
                        End If
                    Next
                    For t As Integer = 0 To notifs.Count - 1
                        MainForm.Controls.Remove(notifs(t))
                        MainForm.MyNotifications.Remove(notifs(t))
                    Next
                    MainForm.NotifyUserWithArgument(e.Arguments(0).ToString(), My.Resources.MelvaTra, AddressOf DoJSonClick, e.Arguments(1).ToString(), e.Arguments(2).ToString(), MyTabPage)
                End If
            Case "showMessageFunctionEx"
                If e.Arguments.Length = 3 Then
                    Dim notifs As New List(Of Notification)
                    For Each item As Notification In MainForm.MyNotifications
                        If item.Label1.Text = e.Arguments(0).ToString() Then
                            notifs.Add(item)
                        End If
                    Next
                    For t As Integer = 0 To notifs.Count - 1
                        MainForm.Controls.Remove(notifs(t))
                        MainForm.MyNotifications.Remove(notifs(t))
                    Next
                    ' Identical to showMessageFunction except for the callback: DoJSonClick2 runs
                    ' the script in this popup rather than in the tab's page.
                    MainForm.NotifyUserWithArgument(e.Arguments(0).ToString(), My.Resources.MelvaTra, AddressOf DoJSonClick2, e.Arguments(1).ToString(), e.Arguments(2).ToString(), MyTabPage)
                End If
        End Select
    End Sub
    Public Sub DoJSonClick(ByVal js As String)
        ' Script passed through a notification runs in the owning tab's page.
        MyTabPage.browser.ExecuteJavascript(js)
    End Sub
    Public Sub DoJSonClick2(ByVal js As String)
        ' Script passed through a notification runs in the popup's own view.
        browser.ExecuteJavascript(js)
    End Sub
    Public windowapi2 As Awesomium.Core.JSObject
    Public windowhandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf WindowAPIHandler)
    ''' <summary>
    ''' Opens a built-in page or window named by the single argument; unknown names and other
    ''' argument counts do nothing.
    ''' </summary>
    Public Sub WindowAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "showWindow"
                If e.Arguments.Length = 1 Then
                    Select Case e.Arguments(0).ToString()
                        Case "history"
                            ' These four pages replace the popup's own content rather than opening
                            ' in a tab.
                            browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\history.html")
                        Case "favorites"
                            browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\favorites.html")
                        Case "about"
                            browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\about.html")
                        Case "newtab"
                            browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\newtab.html")
                        Case "devtools"
                            ' Refreshes the tab's resources before the developer tools are shown,
                            ' so they reflect the current page.
                            MyTabPage.GetResources(False)
                            Dim devtoolsform As DevTools = Nothing
                            ' Reuses an already open window named DevTools, so at most one is
                            ' created through this path.
                            For Each f As Form In Application.OpenForms
                                If f.Name = "DevTools" Then
                                    devtoolsform = DirectCast(f, DevTools)
                                    Exit For
                                End If
                            Next
                            If devtoolsform Is Nothing Then
                                devtoolsform = New DevTools(MyTabPage.mytab)
                            End If
                            devtoolsform.Show()
                            devtoolsform.BringToFront()
                        Case "editor"
                            MyTabPage.mytab.AddTab("file:///" & Application.StartupPath & "\newtab\editor\editor.html", True)
                        Case "share"
                            ' A Share form is built first so its Name can be compared; if one is
                            ' already open, that one is shown and the new instance is disposed
                            ' before returning.
                            Dim shd As New Share(browser.Source.ToString, MyTabPage)
                            For Each f As Form In Application.OpenForms
                                If f.Name = shd.Name Then
                                    f.Show()
                                    f.BringToFront()
                                    shd.Dispose()
                                    Exit Sub
                                End If
                            Next
                            ' Otherwise the new form is shown modally, so this handler blocks
                            ' until it is closed, then disposed.
                            shd.ShowDialog()
                            shd.BringToFront()
                            shd.Dispose()
                        Case "update"
                            ' The update only runs if the user acts on the notification, which
                            ' carries UpdateMelvaTra as its callback and the tab as its argument.
                            MainForm.NotifyUser("This webpage has requested to update MelvaTra. Do you wish to proceed?", My.Resources.MelvaTra, AddressOf MainForm.UpdateMelvaTra, "Update...", MyTabPage)
                        Case "downloads"
                            ABWindows.Open(ABWindows.ABWindow.Downloads, True)
                        Case "themes"
                            ABWindows.Open(ABWindows.ABWindow.Themes, True)
                        Case "settings"
                            ABWindows.Open(ABWindows.ABWindow.Settings, True)
                        Case "extensions"
                            ABWindows.Open(ABWindows.ABWindow.Extensions, False)
                    End Select
                End If
        End Select
    End Sub
    Public histapi2 As Awesomium.Core.JSObject
    Public histhandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf HistAPIHandler)
    Public Sub HistAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "clear"
                ' Clears and saves the history, then reloads every tab whose page has an empty
                ' host, which covers local file pages such as the built-in history page that would
                ' otherwise show stale entries.
                AppSettings.History.Clear()
                AppSettings.Save()
                MainForm.NotifyUser("Your history has been cleared!", My.Resources.clock3, Nothing, "", Nothing)
                For Each t As Tab In MyTabPage.mytab.Tabs
                    If DirectCast(t.AttachedControl, NewTab).browser.Source.Host = "" Then
                        DirectCast(t.AttachedControl, NewTab).browser.Reload(True)
                    End If
                Next
            Case "removebyurl"
                If e.Arguments.Length = 1 Then
                    Dim ind As New List(Of String)
                    For t As Integer = 0 To AppSettings.History.Count - 1
                        If AppSettings.History.Item(t).Contains(e.Arguments(0).ToString()) Then
                            ind.Add(AppSettings.History.Item(t))
                        End If
                    Next
                    For u As Integer = 0 To ind.Count - 1
                        AppSettings.History.Remove(ind(u))
                    Next
                End If
            Case "getall"
                Dim allhist As String = ""
                ' Joins the entries with "|": three entries "a", "b", "c" give "a|b|c", and an
                ' empty history gives "".
                If AppSettings.History.Count > 0 Then
                    For t As Integer = 0 To AppSettings.History.Count - 1
                        allhist += AppSettings.History.Item(t)
                        If t <> AppSettings.History.Count - 1 Then
                            allhist += "|"
                        End If
                    Next
                End If
                e.Result = allhist
        End Select
    End Sub
    Public favapi2 As Awesomium.Core.JSObject
    Public favhandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf FavAPIHandler)
    Public Sub FavAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        MyTabPage.FavAPIHandler(sender, e)
    End Sub
    Public devapi2 As Awesomium.Core.JSObject
    Public devhandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf DevAPIHandler)
    ''' <summary>
    ''' Developer calls; script injection and most getters act on this popup's view, while the link,
    ''' image, cookie and link-element getters return values held by the owning tab.
    ''' </summary>
    Public Sub DevAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        Select Case e.MethodName
            ' injectJS and injectJSEx behave the same here: one argument, run as script in the
            ' popup's view.
            Case "injectJS"
                If e.Arguments.Length = 1 Then
                    browser.ExecuteJavascript(e.Arguments(0).ToString())
                End If
            Case "injectJSEx"
                If e.Arguments.Length = 1 Then
                    browser.ExecuteJavascript(e.Arguments(0).ToString())
                End If
            Case "injectJSwithResult"
                ' Running script and waiting for its result is not done inside a bound handler;
                ' the caller gets the string "undefined" and a console hint to use injectJS.
                browser.ExecuteJavascript("console.log(""Error performing synchronous task inside handler! Use melvatra.developer.injectJS(js_string) instead."")")
                e.Result = New Awesomium.Core.JSValue("undefined")
            Case "getCurrentSource"
                e.Result = New Awesomium.Core.JSValue("cannot get source")
            Case "getLinks"
                e.Result = New Awesomium.Core.JSValue(MyTabPage.CurrentLinks)
            Case "getImages"
                e.Result = New Awesomium.Core.JSValue(MyTabPage.CurrentImageLinks)
            Case "getCookies"
                e.Result = New Awesomium.Core.JSValue(MyTabPage.CurrentCookies)
            Case "getAllLinkElements"
                e.Result = New Awesomium.Core.JSValue(MyTabPage.CurrentLinkElements)
            ' Both branches load the popup's current address into an off-screen WebBrowser and
            ' pump messages every 10 ms until it reports Complete; only a call with other than
            ' exactly one argument then opens the Save As dialog.
            Case "savePage"
                If e.Arguments.Count <> 1 Then
                    Dim theBrw As New WebBrowser
                    theBrw.ScriptErrorsSuppressed = True
                    theBrw.Navigate(browser.Source)
                    While theBrw.ReadyState <> WebBrowserReadyState.Complete
                        Application.DoEvents()
                        Threading.Thread.Sleep(10)
                    End While
                    theBrw.ShowSaveAsDialog()
                    theBrw.Dispose()
                Else
                    Dim theBrw As New WebBrowser
                    theBrw.ScriptErrorsSuppressed = True
                    theBrw.Navigate(browser.Source)
                    While theBrw.ReadyState <> WebBrowserReadyState.Complete
                        Application.DoEvents()
                        Threading.Thread.Sleep(10)
                    End While
                    theBrw.Dispose()
                End If
            Case "saveHTML"
                ' With two arguments the first is the HTML and the second the target path; the
                ' path is returned to the script.
                If e.Arguments.Length = 2 Then
                    System.IO.File.WriteAllText(CStr(e.Arguments(1)), CStr(e.Arguments(0)))
                    MainForm.NotifyUser("Saved HTML file successfully at " & e.Arguments(1).ToString(), My.Resources.code, Nothing, "", Nothing)
                    e.Result = e.Arguments(1)
                Else
                    ' Otherwise the user picks a file; both Exists branches write the same way. A
                    ' cancelled dialog leaves Result empty, which becomes the string "null", and a
                    ' call with no arguments fails on e.Arguments(0) and is reported through the
                    ' Catch.
                    Try
                        Dim dlg As New SaveFileDialog
                        dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                        dlg.Filter = "HTML|*.html"
                        If dlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                            If System.IO.File.Exists(dlg.FileName) Then
                                System.IO.File.WriteAllText(dlg.FileName, CStr(e.Arguments(0)))
                                MainForm.NotifyUser("Saved HTML file successfully at " & dlg.FileName, My.Resources.code, Nothing, "", Nothing)
                                e.Result = dlg.FileName
                            Else
                                System.IO.File.WriteAllText(dlg.FileName, CStr(e.Arguments(0)))
                                MainForm.NotifyUser("Saved HTML file successfully at " & dlg.FileName, My.Resources.code, Nothing, "", Nothing)
                                e.Result = dlg.FileName
                            End If
                        End If
                        dlg.Dispose()
                        If e.Result = Nothing Then
                            e.Result = "null"
                        End If
                    Catch ex As Exception
                        MainForm.NotifyUser("Could not save the HTML!", My.Resources.code, Nothing, "", Nothing)
                    End Try
                End If
            Case "loadHTML"
                Dim dlg As New OpenFileDialog
                dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                dlg.Filter = "HTML|*.html"
                dlg.Multiselect = False
                If dlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    ' Returns the chosen path and the file's content joined by "@", or the string
                    ' "null" if the user cancels.
                    e.Result = New Awesomium.Core.JSValue(dlg.FileName & "@" & System.IO.File.ReadAllText(dlg.FileName))
                Else
                    e.Result = New Awesomium.Core.JSValue("null")
                End If
                dlg.Dispose()
            Case "createRSS"
                ' Only the first argument is used, as the feed address prefilled into a new RSS
                ' window; the window is shown before its text box is filled.
                If e.Arguments.Length > 0 Then
                    Dim rss As New RSSCreator(MainForm.GetMainformHook())
                    rss.Show()
                    rss.urltext.Text = e.Arguments(0).ToString()
                    rss.BringToFront()
                End If
        End Select
    End Sub
    Public topsiteapi2 As Awesomium.Core.JSObject
    Public tshandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf TSAPIHandler)
    Public Sub TSAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        Select Case e.MethodName
            ' Builds the "|"-joined list, assigning Result on every pass so it ends with the full
            ' string; with no top sites the loop never runs and Result is not assigned.
            Case "getall"
                Dim allhist As String = ""
                For t As Integer = 0 To AppSettings.TopSites.Count - 1
                    allhist += AppSettings.TopSites.Item(t)
                    If t <> AppSettings.TopSites.Count - 1 Then
                        allhist += "|"
                    End If
                    e.Result = New Awesomium.Core.JSValue(allhist)
                Next
            Case "add"
                If e.Arguments.Length = 2 Then
                    ' Stores the two arguments as one "first@second" string; remove must then be
                    ' given that exact combined string to find it.
                    AppSettings.TopSites.Add(e.Arguments(0).ToString() & "@" & e.Arguments(1).ToString())
                End If
            Case "remove"
                If e.Arguments.Length = 1 Then
                    AppSettings.TopSites.Remove(CStr(e.Arguments(0)))
                End If
        End Select
    End Sub
    Public extensionapi2 As Awesomium.Core.JSObject
    Public extensionhandler As New Awesomium.Core.JavascriptMethodEventHandler(AddressOf ExtensionAPIHandler)

    ''' <summary>
    ''' Extensions are matched by display name or folder name, case-insensitively; errors are
    ''' reported to the popup's console where a Catch writes one.
    ''' </summary>
    Public Sub ExtensionAPIHandler(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "show"
                Try
                    If e.Arguments.Length = 1 Then
                        ' Runs only the first matching extension and returns.
                        For Each item As Extension In MyTabPage.ExtensionsPanel.Controls
                            If item.Name.ToLower = e.Arguments(0).ToString().ToLower Or item.mypath.ToLower = e.Arguments(0).ToString().ToLower Then
                                item.Run()
                                Exit Sub
                            End If
                        Next
                    End If
                Catch ex As Exception
                    browser.ExecuteJavascript("console.log(""Error running extension" & e.Arguments(0).ToString & """);")
                End Try
            Case "enable"
                Try
                    If e.Arguments.Length = 1 Then
                        ' enable takes the folder name under the add-on base path, not the display
                        ' name; writing "show" into its visible.txt and reloading the tab's
                        ' extensions makes the button appear.
                        If IO.Directory.Exists(AppSettings.AddonBasePath & "\extensions\" & e.Arguments(0).ToString) Then
                            IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & e.Arguments(0).ToString & "\visible.txt", "show")
                            MyTabPage.GetExtensions()
                        Else
                            browser.ExecuteJavascript("console.log(""Extension not found. "");")
                        End If
                    End If
                Catch ex As Exception

                End Try
            Case "disable"
                Try
                    If e.Arguments.Length = 1 Then
                        ' Unlike show, every matching extension is marked "hide", and the panel is
                        ' reloaded once after the loop.
                        For Each item As Extension In MyTabPage.ExtensionsPanel.Controls
                            If item.Name.ToLower = e.Arguments(0).ToString().ToLower Or item.mypath.ToLower = e.Arguments(0).ToString().ToLower Then
                                IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & item.mypath & "\visible.txt", "hide")
                            End If
                        Next
                        MyTabPage.GetExtensions()
                    End If
                Catch ex As Exception
                    browser.ExecuteJavascript("console.log(""Error disabling extension" & e.Arguments(0).ToString & """);")
                End Try
            Case "getall"
                Dim allhist As String = ""
                For t As Integer = 0 To MyTabPage.ExtensionsPanel.Controls.Count - 1
                    ' Any "|" in a name is stripped so the separator splits the list
                    ' unambiguously.
                    allhist += DirectCast(MyTabPage.ExtensionsPanel.Controls(t), Extension).Name.Replace("|", "")
                    If t <> MyTabPage.ExtensionsPanel.Controls.Count - 1 Then
                        allhist += "|"
                    End If
                Next
                e.Result = New Awesomium.Core.JSValue(allhist)
            Case "stopBackgroundScript"
                If e.Arguments.Length = 1 Then
                    For Each item As Extension In MyTabPage.ExtensionsPanel.Controls
                        If item.Name.ToLower = e.Arguments(0).ToString().ToLower Or item.mypath.ToLower = e.Arguments(0).ToString().ToLower Then
                            ' Clears the background-script flag on the first match only.
                            item.isRunningBGScript = False
                            Exit Sub
                        End If
                    Next
                End If
            Case "setStorage"
                ' Storage is two levels, a namespace (first argument) mapping keys (second) to
                ' string values (third); it lives on the owning tab, so each tab keeps its own
                ' copy. An existing key is overwritten.
                If e.Arguments.Count = 3 Then
                    If Not MyTabPage.ExtensionStorage.ContainsKey(CStr(e.Arguments(0))) Then
                        MyTabPage.ExtensionStorage.Add(CStr(e.Arguments(0)), New Dictionary(Of String, String))
                    End If
                    If Not MyTabPage.ExtensionStorage(CStr(e.Arguments(0))).ContainsKey(CStr(e.Arguments(1))) Then
                        MyTabPage.ExtensionStorage(CStr(e.Arguments(0))).Add(CStr(e.Arguments(1)), CStr(e.Arguments(2)))
                    Else
                        MyTabPage.ExtensionStorage(CStr(e.Arguments(0)))(CStr(e.Arguments(1))) = CStr(e.Arguments(2))
                    End If
                End If
            Case "getStorage"
                ' A missing namespace or key returns an empty string; a call without exactly two
                ' arguments leaves Result unset.
                If e.Arguments.Count = 2 Then
                    If MyTabPage.ExtensionStorage.ContainsKey(CStr(e.Arguments(0))) Then
                        If MyTabPage.ExtensionStorage(CStr(e.Arguments(0))).ContainsKey(CStr(e.Arguments(1))) Then
                            e.Result = MyTabPage.ExtensionStorage(CStr(e.Arguments(0)))(CStr(e.Arguments(1)))
                        Else
                            e.Result = ""
                        End If
                    Else
                        e.Result = ""
                    End If
                End If
            Case "setBrowserStorage"
                ' Same two-level layout as setStorage, but held on the main form, so values are
                ' shared by all tabs.
                If e.Arguments.Count = 3 Then
                    If Not MainForm.GetMainformHook().BrowserStorage.ContainsKey(CStr(e.Arguments(0))) Then
                        MainForm.GetMainformHook().BrowserStorage.Add(CStr(e.Arguments(0)), New Dictionary(Of String, String))
                    End If
                    If Not MainForm.GetMainformHook().BrowserStorage(CStr(e.Arguments(0))).ContainsKey(CStr(e.Arguments(1))) Then
                        MainForm.GetMainformHook().BrowserStorage(CStr(e.Arguments(0))).Add(CStr(e.Arguments(1)), CStr(e.Arguments(2)))
                    Else
                        MainForm.GetMainformHook().BrowserStorage(CStr(e.Arguments(0)))(CStr(e.Arguments(1))) = CStr(e.Arguments(2))
                    End If
                End If
            Case "getBrowserStorage"
                If e.Arguments.Count = 2 Then
                    If MainForm.GetMainformHook().BrowserStorage.ContainsKey(CStr(e.Arguments(0))) Then
                        If MainForm.GetMainformHook().BrowserStorage(CStr(e.Arguments(0))).ContainsKey(CStr(e.Arguments(1))) Then
                            e.Result = MainForm.GetMainformHook().BrowserStorage(CStr(e.Arguments(0)))(CStr(e.Arguments(1)))
                        Else
                            e.Result = ""
                        End If
                    Else
                        e.Result = ""
                    End If
                End If
        End Select
    End Sub
#End Region
#Region "Misc"
    Private Sub browser_ShowJavascriptDialog(ByVal sender As Object, ByVal e As Awesomium.Core.JavascriptDialogEventArgs) Handles browser.ShowJavascriptDialog
        ' Prompt and confirm dialogs fall through unhandled and are left to the view's default
        ' behaviour; only plain alerts get the application's message box, titled with the popup
        ' page's title.
        If e.DialogFlags.HasFlag(Awesomium.Core.JSDialogFlags.HasPromptField) Then
        ElseIf e.DialogFlags.HasFlag(Awesomium.Core.JSDialogFlags.HasCancelButton) Then
        Else
            MessageBox.ShowMessage("MelvaTra - " & browser.Title, e.Message, My.Resources.MelvaTra, Me, "OK", False, False)
            e.Handled = True
        End If
    End Sub
    Private Sub browser_WindowClose(ByVal sender As Object, ByVal e As Awesomium.Core.WindowCloseEventArgs) Handles browser.WindowClose
        ' When a script closes the window, focus returns to the form holding the owning tab, which
        ' is where the LostFocus handler hides the popup.
        MyTabPage.ParentForm.Focus()
    End Sub
#End Region
#Region "New Constructor"
    Public Sub New()
        InitializeComponent()
        ' The initial page calls a method on the global object before anything is bound; the
        ' console error it raises is what browser_ConsoleMessage watches for to run
        ' InitializeExtension and reload.
        browser.LoadHTML("<script>melvatra.doNothing();</script>")
    End Sub
#End Region
End Class
