' Answers JavaScript calls from pages in a tab's Awesomium browser, choosing an action by the
' method name: tab control, file commands, opening windows, and history and favorites lists. Each
' handler reads its inputs from e.Arguments, usually checks how many arrived, and sets e.Result
' when the page expects data back, often as a list joined with "|". Work that spans tabs goes
' through the shared tab control mytab and casts each tab's AttachedControl back to NewTab to
' reach its browser. Actions that need consent go through main-form notifications, which later
' call methods here or run page-supplied script through sendtojs and sendtojs2.
Imports System.Windows.Forms

Imports HtmlAgilityPack
Imports System.IO
Imports Awesomium.Core

Imports System.Runtime.InteropServices
Imports System.Linq
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Net.Sockets
Imports System.Threading
Imports System.Deployment.Application

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

#Region "JS API Handler"
    ''' <summary>
    ''' Dispatches the page's main API calls; unknown method names fall through the Select and leave
    ''' e.Result unset.
    ''' </summary>
    Public Sub MainJSHandler(sender As Object, e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "getallURLs"
                ' Builds one string of every tab's URL in tab order with "|" only between entries,
                ' so three tabs give "a|b|c" and no tabs give "".
                Dim urls As String = ""
                For i = 0 To mytab.Tabs.Count - 1
                    urls += CType(mytab.Tabs(i).AttachedControl, NewTab).browser.Source.ToString
                    If Not i = mytab.Tabs.Count - 1 Then
                        urls += "|"
                    End If
                Next
                e.Result = New JSValue(urls)
            ' Runs the update check on a thread-pool thread so the page and UI are not blocked; it
            ' is skipped in the designer, and any exception while queuing is ignored.
            Case "checkUpdates"
                Try
                    If Not Me.DesignMode = True Then
                        Dim obj As New CheckShit
                        Dim rw As Form = MainForm
                        obj.mf = rw
                        ThreadPool.QueueUserWorkItem(New WaitCallback(AddressOf obj.check))
                    End If
                Catch ex As Exception
                End Try
            Case "getCurrentURL"
                e.Result = New JSValue(urlbar.Text)
            Case "getCurrentTitle"
                e.Result = New JSValue(mytabitem.Text)
            Case "navigateTo"
                ' Only acts when exactly one argument is given; extra or missing arguments leave
                ' the page where it is.
                If e.Arguments.Length = 1 Then
                    browser.Source = New Uri(e.Arguments(0).ToString)
                End If
            Case "addTab"
                If e.Arguments.Length > 0 Then
                    mytab.AddTab(e.Arguments(0).ToString)
                Else
                    mytab.AddTab()
                End If

            Case "getApplicationPath"
                e.Result = New JSValue(Application.StartupPath)
            ' Shows the passwords control and asks through a notification, but only if the newest
            ' notification (index 0) is not already this same question, so repeated calls from one
            ' page do not stack identical prompts.
            Case "savePassword"
                passwords.Visible = True
                If MainForm.MyNotifications.Count > 0 Then
                    If MainForm.MyNotifications(0).Label1.Text <> "Would you like MelvaTra to remember a password for " + browser.Title + "?" Then
                        MainForm.NotifyUser("Would you like MelvaTra to remember a password for " + browser.Title + "?", My.Resources.key, AddressOf SavePassword, "Save password...")
                    End If
                Else
                    MainForm.NotifyUser("Would you like MelvaTra to remember a password for " + browser.Title + "?", My.Resources.key, AddressOf SavePassword, "Save password...")
                End If
            ' Looks for a tab already showing the exact URL string and selects it, returning at
            ' once; only when no tab matches is a new tab opened with that URL.
            Case "addorfindTab"
                If e.Arguments.Length > 0 Then
                    Dim tfound As Boolean = False
                    For Each mytb In mytab.Tabs
                        If CType(mytb.AttachedControl, NewTab).browser.Source.ToString = e.Arguments(0).ToString Then
                            tfound = True
                            mytab.SelectTab(mytb)
                            Exit Sub
                        End If
                    Next
                    If tfound = False Then
                        mytab.AddTab(e.Arguments(0).ToString)
                    End If
                End If
            ' Starts closing every open tab, then opens a fresh one unless the page passed a
            ' single argument equal to False.
            Case "removeAllTabs"
                For Each mytb In mytab.Tabs
                    mytb.BeginCloseTab(True)
                Next
                If e.Arguments.Length = 1 Then
                    If Not e.Arguments(0) = False Then mytab.AddTab()
                Else
                    mytab.AddTab()
                End If
            Case "removeFirstTab"
                mytab.Tabs(0).BeginCloseTab(True)
            ' With no back history, the tab falls back to the local new-tab page under the
            ' application folder instead of doing nothing.
            Case "goback"
                If browser.CanGoBack = True Then
                    browser.GoBack()
                Else
                    browser.Source = New Uri(Application.StartupPath + "\newtab\newtab.html")
                End If
            Case "unblockSite"
                ' Needs two arguments: the site whose host goes on the main form's AllowList, and
                ' the address to load afterwards. It only acts while the current page carries the
                ' warning title, and errors from bad URIs are ignored.
                If e.Arguments.Length = 2 Then
                    Try
                        If browser.Title = "Warning: Suspected Attack Page" Then
                            MainForm.AllowList.Add(Utilities.ToUri(e.Arguments(0).ToString).Host)
                            browser.Source = Utilities.ToUri(e.Arguments(1).ToString)
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Case "clearCache"
                ' Cache and cookies are cleared on the WebCore session found by
                ' MainSession.DataPath, so every tab using that session is affected.
                MainForm.NotifyUser("Your cache has been cleared!", My.Resources.brush, , "")
                WebCore.Sessions.Item(MainSession.DataPath).ClearCache()
            Case "clearCookies"
                WebCore.Sessions.Item(MainSession.DataPath).ClearCookies()
                MainForm.NotifyUser("Your cookies have been cleared!", My.Resources.brush, , "")
            Case "removeDuplicateTabs"
                RemoveDuplicateTabs()
            Case "deleteFile"
                If e.Arguments.Length = 1 Then
                    Try
                        MainForm.NotifyUserWithArgument("Do you want to delete " + e.Arguments(0).ToString.Substring(e.Arguments(0).ToString.LastIndexOf("/") + 1) + "? This cannot be undone!", SystemIcons.Exclamation.ToBitmap, AddressOf MainForm.deletefile, e.Arguments(0).ToString, "Delete")
                    Catch ex As Exception
                    End Try
                End If
            Case "copyFile"
                If e.Arguments.Length = 1 Then
                    ' The path is stored with "/" turned into "\" in CopiedFile, where pasteFile
                    ' will read it later; nothing is copied yet.
                    CopiedFile = e.Arguments(0).ToString.Replace("/", "\")
                    MainForm.NotifyUser("Path successfully copied to clipboard!", SystemIcons.Information.ToBitmap)
                    UpdateFileViewer()
                End If
            Case "pasteFile"
                Try
                    ' Pastes CopiedFile into the folder given as the argument. Name clashes
                    ' produce a notice instead of overwriting, and any exception, including one
                    ' from an unset CopiedFile, ends in the failure notice.
                    If e.Arguments.Length = 1 Then
                        If File.GetAttributes(CopiedFile) = FileAttributes.Directory Then
                            ' The trailing "\" is trimmed so GetFileName returns the folder name:
                            ' "C:\x\docs\" gives "docs", and the copy goes to "<target>\docs".
                            If Directory.Exists(Path.Combine(e.Arguments(0).ToString, Path.GetFileName(CopiedFile.TrimEnd("\"c)))) = False Then
                                Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(CopiedFile, Path.Combine(e.Arguments(0).ToString, Path.GetFileName(CopiedFile.TrimEnd("\"c))))
                                MainForm.NotifyUser("Folder successfully pasted to current folder!", SystemIcons.Information.ToBitmap)
                                UpdateFileViewer()
                            Else
                                MainForm.NotifyUser("Directory already exists!", SystemIcons.Information.ToBitmap)
                            End If
                            ' Leaves once the folder case is handled so the single-file copy below
                            ' never runs for a directory.
                            Exit Sub
                        End If
                        If File.Exists(Path.Combine(e.Arguments(0).ToString, Path.GetFileName(CopiedFile))) = False Then
                            File.Copy(CopiedFile, Path.Combine(e.Arguments(0).ToString, Path.GetFileName(CopiedFile)))
                            MainForm.NotifyUser("File successfully pasted to current folder!", SystemIcons.Information.ToBitmap)
                            UpdateFileViewer()
                        Else
                            MainForm.NotifyUser("File already exists!", SystemIcons.Information.ToBitmap)
                        End If
                    End If
                Catch ex As Exception
                    MainForm.NotifyUser("The file could not be pasted! ", SystemIcons.Information.ToBitmap)
                End Try
            Case "moveFile"
                Try
                    ' The user picks the destination in a folder dialog; cancelling leaves the
                    ' item where it is.
                    If e.Arguments.Length = 1 Then
                        Dim mbfolderdialog As New FolderBrowserDialog
                        mbfolderdialog.ShowNewFolderButton = True
                        mbfolderdialog.RootFolder = Environment.SpecialFolder.MyComputer
                        If Not mbfolderdialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                            If File.GetAttributes(e.Arguments(0).ToString) = FileAttributes.Directory Then
                                ' For a folder, the last character is dropped before GetFileName,
                                ' which expects the path to end in a separator, so "C:\x\docs\"
                                ' gives "docs".
                                Directory.Move(e.Arguments(0).ToString, Path.Combine(mbfolderdialog.SelectedPath, Path.GetFileName(e.Arguments(0).ToString.Substring(0, e.Arguments(0).ToString.Length - 1))))
                            Else
                                File.Move(e.Arguments(0).ToString, Path.Combine(mbfolderdialog.SelectedPath, Path.GetFileName(e.Arguments(0).ToString)))
                            End If
                            MainForm.NotifyUser("File successfully moved!", SystemIcons.Information.ToBitmap)
                            ' After the move, the destination folder is opened in a new tab and
                            ' the file viewer is refreshed.
                            mytab.AddTab("file:///" + mbfolderdialog.SelectedPath)
                            UpdateFileViewer()
                        End If
                    End If
                Catch ex As Exception
                    MainForm.NotifyUser("The file could not be moved! ", SystemIcons.Information.ToBitmap)
                End Try
            Case "newFolder"
                If e.Arguments.Length = 1 Then
                    ' An empty, blank or cancelled name does nothing, and an existing folder of
                    ' that name gives a notice instead.
                    Dim FName As String = InputBox("What would you like to call this folder?")
                    If Not String.IsNullOrWhiteSpace(FName) Then
                        If Directory.Exists(Path.Combine(e.Arguments(0).ToString, FName)) = False Then
                            Directory.CreateDirectory(Path.Combine(e.Arguments(0).ToString, FName))
                            UpdateFileViewer()
                        Else
                            MainForm.NotifyUser("Directory already exists!", SystemIcons.Information.ToBitmap)
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Closes duplicate tabs in three passes: it reads every tab's URL, collects each URL seen more
    ''' than once, then closes the first tab that shows each such URL. A URL open in three tabs
    ''' loses one tab per call, leaving two.
    ''' </summary>
    Public Sub RemoveDuplicateTabs()
        Dim urls As New List(Of String)
        For Each mytb In mytab.Tabs
            urls.Add(CType(mytb.AttachedControl, NewTab).browser.Source.ToString)
        Next

        Dim urls2 As New List(Of String)
        Dim urls3 As New List(Of String)
        For i = 0 To urls.Count - 1
            ' urls2 holds URLs seen so far and urls3 the repeated ones, each only once, so five
            ' copies of a URL still add it to urls3 once.
            If urls2.Contains(urls(i)) = False Then
                urls2.Add(urls(i))
            Else
                If Not urls3.Contains(urls(i)) Then
                    urls3.Add(urls(i))
                End If
            End If
        Next

        For i = 0 To urls3.Count - 1
            ' Exit For ensures only one tab per repeated URL is closed in a pass, which keeps at
            ' least one tab with that URL open.
            For x = 0 To mytab.Tabs.Count - 1
                If CType(mytab.Tabs(x).AttachedControl, NewTab).browser.Source.ToString = urls3(i) Then
                    mytab.Tabs(x).BeginCloseTab(True)
                    Exit For
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Lets pages post notifications, optionally with a button that runs page-supplied JavaScript.
    ''' </summary>
    Public Sub NotiAPIHandler(sender As Object, e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "showMessage"
                If e.Arguments.Length = 1 Then
                    MainForm.NotifyUser(e.Arguments(0).ToString, My.Resources.MelvaTra)
                End If

            Case "showMessageFunction"
                If e.Arguments.Length = 3 Then
                    ' Matching notifications are gathered first and removed afterwards, because
                    ' removing them from MyNotifications while the For Each walks it would break
                    ' the loop.
                    Dim li As New List(Of Notification)
                    For Each ctrl In MainForm.MyNotifications
                        If ctrl.Label1.Text = e.Arguments(0).ToString Then
                            li.Add(ctrl)
                        End If
                    Next
                    For zz = 0 To li.Count - 1
                        ' Each old notification with the same text is taken off the main form's
                        ' controls and out of MyNotifications, so the new one replaces rather than
                        ' repeats it.
                        MainForm.Controls.Remove(li(zz))
                        MainForm.MyNotifications.Remove(li(zz))
                    Next

                    ' The second argument is script run through sendtojs in the selected tab when
                    ' the button is used; the third takes the place that deleteFile fills with
                    ' "Delete".
                    MainForm.NotifyUserWithArgument(e.Arguments(0).ToString, My.Resources.MelvaTra, AddressOf NewTab.sendtojs, e.Arguments(1).ToString, e.Arguments(2).ToString, Me)
                End If
            Case "showMessageFunctionEx"
                If e.Arguments.Length = 3 Then

                    ' Same as above but without removing earlier notifications, and the script
                    ' goes to the extension pop-up through sendtojs2.
                    MainForm.NotifyUserWithArgument(e.Arguments(0).ToString, My.Resources.MelvaTra, AddressOf NewTab.sendtojs2, e.Arguments(1).ToString, e.Arguments(2).ToString, Me)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Runs script in this tab's own browser.
    ''' </summary>
    Public Sub DoJSonClick(js As String)
        browser.ExecuteJavascript(js)
    End Sub
    Public Sub DoJSonClick2(js As String)
        ' Errors are ignored, so the call quietly does nothing if the parent form has no extension
        ' pop-up browser.
        On Error Resume Next
        CType(mytab.ParentForm, MainForm).ExtensionForm.browser.ExecuteJavascript(js)
    End Sub
    ' Shared versions of the two above for notification buttons; they reach the page through the
    ' main window: its selected tab, or its extension pop-up.
    Public Shared Sub sendtojs(js As String)
        On Error Resume Next
        CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab).browser.ExecuteJavascript(js)
    End Sub
    Public Shared Sub sendtojs2(js As String)
        On Error Resume Next
        MainForm.GetMainformHook.ExtensionForm.browser.ExecuteJavascript(js)
    End Sub

    ''' <summary>
    ''' Opens built-in pages and tool windows named by the single argument; other values do nothing.
    ''' </summary>
    Public Sub WindowAPIHandler(sender As Object, e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "showWindow"
                If e.Arguments.Length = 1 Then
                    Select Case e.Arguments(0).ToString
                        Case "history"
                            ' Built-in pages are local HTML files under the application folder's
                            ' newtab directory, loaded into the current tab.
                            browser.Source = New Uri("file:///" + Application.StartupPath + "\newtab\history.html")

                        Case "favorites"
                            browser.Source = New Uri("file:///" + Application.StartupPath + "\newtab\favorites.html")

                        Case "about"
                            browser.Source = New Uri("file:///" + Application.StartupPath + "\newtab\about.html")

                        Case "newtab"
                            browser.Source = New Uri("file:///" + Application.StartupPath + "\newtab\newtab.html")

                        Case "devtools"
                            ' Resources are gathered before the console is shown; an open form
                            ' named "DevTools" is reused, otherwise one is created for this tab
                            ' control.
                            GetResources(False)
                            Dim DevConsole As DevTools = Nothing
                            For Each frm As Form In Application.OpenForms
                                If frm.Name = "DevTools" Then
                                    DevConsole = frm
                                    Exit For
                                End If
                            Next
                            If DevConsole Is Nothing Then
                                DevConsole = New DevTools(mytab)
                            End If
                            DevConsole.Show()
                            DevConsole.BringToFront()

                        Case "editor"
                            mytab.AddTab("file:///" + Application.StartupPath + "\newtab\editor\editor.html")

                        Case "share"
                            ' A new Share form is made first only to learn its Name; if one is
                            ' already open it is shown and the new one is disposed, otherwise the
                            ' new one opens as a modal dialog and is disposed after it closes.
                            Dim shareform As New Share(browser.Source.ToString, Me)
                            For Each frm As Form In Application.OpenForms
                                If frm.Name = shareform.Name Then
                                    frm.Show()
                                    frm.BringToFront()
                                    shareform.Dispose()
                                    Exit Sub
                                End If
                            Next
                            shareform.ShowDialog()
                            shareform.BringToFront()
                            shareform.Dispose()

                        Case "update"
                            ' The update only runs if the user accepts the notification, which
                            ' then calls the main form's update routine.
                            MainForm.NotifyUser("This webpage has requested to update MelvaTra. Do you wish to proceed?", My.Resources.MelvaTra, AddressOf MainForm.UpdateMelvaTra, "Update...", Me)

                        Case "downloads"
                            Dim DownloadsBox As New Downloads()
                            ' The search only runs when more than one form is open, because with
                            ' just the main window no Downloads form can exist; a found form is
                            ' reused, otherwise the new one opens without blocking.
                            If Application.OpenForms.Count > 1 Then
                                For Each frm As Form In Application.OpenForms
                                    If frm.Name = DownloadsBox.Name Then
                                        frm.Show()
                                        frm.BringToFront()
                                        Exit Sub
                                    End If
                                Next
                            End If
                            DownloadsBox.Show()
                            DownloadsBox.BringToFront()

                        Case "themes"
                            ' Handled like share: reuse an open Themes form, otherwise show the
                            ' new one modally and dispose it after it closes.
                            Dim MoodBox As New Themes()
                            For Each frm As Form In Application.OpenForms
                                If frm.Name = MoodBox.Name Then
                                    frm.Show()
                                    frm.BringToFront()
                                    MoodBox.Dispose()
                                    Exit Sub
                                End If
                            Next
                            MoodBox.ShowDialog()
                            MoodBox.BringToFront()
                            MoodBox.Dispose()

                        Case "settings"
                            ' Reuses an open Settings form when one exists; otherwise opens
                            ' modally and is disposed when the dialog returns.
                            Dim settingsbox As New Settings
                            If Application.OpenForms.Count > 1 Then
                                For Each frm As Form In Application.OpenForms
                                    If frm.Name = settingsbox.Name Then
                                        frm.Show()
                                        frm.BringToFront()
                                        Exit Sub
                                    End If
                                Next
                            End If
                            settingsbox.ShowDialog()
                            settingsbox.BringToFront()
                            settingsbox.Dispose()

                        Case "extensions"
                            ' Same reuse check, but a new Extensions form opens without blocking
                            ' and is not disposed here.
                            Dim extensionbox As New Extensions
                            If Application.OpenForms.Count > 1 Then
                                For Each frm As Form In Application.OpenForms
                                    If frm.Name = extensionbox.Name Then
                                        frm.Show()
                                        frm.BringToFront()
                                        Exit Sub
                                    End If
                                Next
                            End If
                            extensionbox.Show()
                            extensionbox.BringToFront()
                        Case "dashboard"
                            ABWindows.Open(ABWindows.ABWindow.DashboardManager, False)
                    End Select
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Edits the saved browsing history in AppSettings.History and returns it to pages.
    ''' </summary>
    Public Sub HistAPIHandler(sender As Object, e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "clear"
                AppSettings.History.Clear()
                AppSettings.Save()
                MainForm.NotifyUser("Your history has been cleared!", My.Resources.clock3, , "")
                ' Only tabs with an empty host, such as local file pages like the history page,
                ' are reloaded so they show the cleared list.
                For Each mytb In mytab.Tabs
                    If CType(mytb.AttachedControl, NewTab).browser.Source.Host = "" Then
                        CType(mytb.AttachedControl, NewTab).browser.Reload(True)
                    End If
                Next
            Case "removebyurl"
                If e.Arguments.Length = 1 Then
                    ' Matching is by substring, so "example.com" removes every entry containing
                    ' it; matches are collected before removal so the index loop is not disturbed.
                    ' The list is not saved here.
                    Dim l As New List(Of String)
                    For i = 0 To AppSettings.History.Count - 1
                        If AppSettings.History(i).Contains(e.Arguments(0).ToString) = True Then
                            l.Add(AppSettings.History(i))
                        End If
                    Next
                    For i = 0 To l.Count - 1
                        AppSettings.History.Remove(l(i))
                    Next
                End If
            Case "getall"
                ' Joins history entries with "|" between them; an empty history returns "".
                Dim urls As String = ""
                If Not AppSettings.History.Count = 0 Then
                    For i = 0 To AppSettings.History.Count - 1
                        urls += AppSettings.History(i)
                        If Not i = AppSettings.History.Count - 1 Then
                            urls += "|"
                        End If
                    Next
                End If
                e.Result = New JSValue(urls)
        End Select
    End Sub

    ''' <summary>
    ''' Edits AppSettings.Favorites, each entry stored as one "title@url" string.
    ''' </summary>
    Public Sub FavAPIHandler(sender As Object, e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "add"
                If e.Arguments.Length = 2 Then
                    AppSettings.Favorites.Add(e.Arguments(0).ToString.Replace("|", "").Replace("@", "") + "@" + e.Arguments(1).ToString.Replace("|", "").Replace("@", ""))
                    AppSettings.Save()
                    ' Every tab refreshes its favorites so the new entry shows in all of them, not
                    ' just this one.
                    For Each mytb In mytab.Tabs
                        CType(mytb.AttachedControl, NewTab).RefreshFavs()
                    Next
                End If
            Case "clear"
                AppSettings.Favorites.Clear()
                MainForm.NotifyUser("Your favorites have been cleared!", My.Resources.NewStarYellow, , "")
                AppSettings.Save()
                ' The current page is reloaded so a favorites page shows the empty list, then
                ' every tab's favorites are refreshed.
                Me.browser.Reload(True)
                For Each mytb In mytab.Tabs
                    CType(mytb.AttachedControl, NewTab).RefreshFavs()
                Next

            Case "removebyurl"
                If e.Arguments.Length = 1 Then
                    ' Removes every entry that contains the argument as a substring, title or URL
                    ' alike; only this tab's favorites are refreshed and the list is not saved
                    ' here.
                    Dim l As New List(Of String)
                    For i = 0 To AppSettings.Favorites.Count - 1
                        If AppSettings.Favorites(i).Contains(e.Arguments(0).ToString) = True Then
                            l.Add(AppSettings.Favorites(i))
                        End If
                    Next
                    For i = 0 To l.Count - 1
                        AppSettings.Favorites.Remove(l(i))
                    Next
                    RefreshFavs()
                End If
            Case "export"
                ' Export and import happen only if the user accepts the notification, which then
                ' calls ExportFavorites or ImportFavorites.
                MainForm.NotifyUser("Would you like to export your favorites?", My.Resources.NewStarYellow, AddressOf ExportFavorites, "Export favorites...")
            Case "import"
                MainForm.NotifyUser("Would you like to import your favorites?", My.Resources.NewStarYellow, AddressOf ImportFavorites, "Import favorites...")
            Case "getall"
                ' Returns all favorites joined with "|", each still in "title@url" form; none
                ' gives "".
                Dim urls As String = ""
                If Not AppSettings.Favorites.Count = 0 Then
                    For i = 0 To AppSettings.Favorites.Count - 1
                        urls += AppSettings.Favorites(i)
                        If Not i = AppSettings.Favorites.Count - 1 Then
                            urls += "|"
                        End If
                    Next
                End If
                e.Result = New JSValue(urls)
        End Select
    End Sub

#End Region
End Class
