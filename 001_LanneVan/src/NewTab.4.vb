' Bridges JavaScript calls from the hosted Awesomium page into the tab and the application. Three
' handlers each switch on e.MethodName, read e.Arguments and, for queries, return a value through
' e.Result. DevAPIHandler serves page tools such as injecting script, saving and loading HTML, and
' reading resource lists that GetResources fills from the loaded page; GetAllofElement's script
' calls back into setLinks, so the link-element list arrives later than the others. TSAPIHandler
' edits AppSettings.TopSites, ExtensionAPIHandler drives extensions and two nested key-value
' stores, and the mouse handlers track a drag near the lower-right corner so the main form can be
' resized.
Imports System.IO
Imports Awesomium.Core
Imports System.Threading

Partial Public Class NewTab
 Inherits UserControl


#Region "Old NewTabCode"

    'Everyone else Vars

    Public Sub DevAPIHandler(ByVal sender As Object, ByVal e As JavascriptMethodEventArgs)

        ' Method names that are not listed fall through without setting e.Result. Handlers that
        ' need arguments check the count first and silently do nothing when it does not match.
        Select Case e.MethodName
            Case "injectJS"
                If e.Arguments.Length = 1 Then
                    ' Runs the caller's script in this tab's own browser, with no result passed
                    ' back.
                    Me.browser.ExecuteJavascript(e.Arguments(0).ToString)
                End If
            Case "injectJSEx"
                If e.Arguments.Length = 1 Then
                    Try
                        ' Targets the browser on the parent MainForm's ExtensionForm instead. Any
                        ' failure, such as the parent not being a MainForm, is swallowed, so the
                        ' page gets no sign that the call failed.
                        CType(mytab.ParentForm, MainForm).ExtensionForm.browser.ExecuteJavascript(e.Arguments(0).ToString)
                    Catch ex As Exception

                    End Try
                End If
            Case "injectJSwithResult"
                ' No script is run here: a console message is logged in the page, and the caller
                ' gets back the string "undefined" rather than a JavaScript undefined.
                browser.ExecuteJavascript("console.log(" & Chr(34) & "Error performing synchronous task inside handler! Use melvatra.developer.injectJS(js_string) instead." & Chr(34) & ")")
                e.Result = New JSValue("undefined")
            Case "getCurrentSource"
                e.Result = JSValue.Null
            Case "getLinks"
                ' The four getters return whatever string GetResources or setLinks last stored,
                ' joined with "|". They are empty until GetResources has run.
                e.Result = New JSValue(CurrentLinks)
            Case "getImages"
                e.Result = New JSValue(CurrentImageLinks)
            Case "getCookies"
                e.Result = New JSValue(CurrentCookies)
            Case "getAllLinkElements"
                e.Result = New JSValue(CurrentLinkElements)
            Case "savePage"
                'temporary fix to bug that causes infinite loading
                If e.Arguments.Count <> 1 Then
                    ' Any argument count other than exactly one loads the page into a hidden
                    ' WinForms WebBrowser and opens its Save As dialog. With one argument, the
                    ' page is loaded and disposed with no dialog shown.
                    Dim tmp As New WebBrowser
                    tmp.ScriptErrorsSuppressed = True
                    tmp.Navigate(Me.browser.Source)
                    ' Busy-waits on the UI thread. DoEvents keeps messages pumping so the hidden
                    ' browser can finish loading, and the 10 ms sleep keeps the loop from spinning
                    ' flat out.
                    While tmp.ReadyState <> WebBrowserReadyState.Complete
                        Application.DoEvents()
                        Thread.Sleep(10)
                    End While
                    tmp.ShowSaveAsDialog()
                    tmp.Dispose()
                Else
                    Dim tmp As New WebBrowser
                    tmp.ScriptErrorsSuppressed = True
                    tmp.Navigate(Me.browser.Source)
                    While tmp.ReadyState <> WebBrowserReadyState.Complete
                        Application.DoEvents()
                        Thread.Sleep(10)
                    End While
                    tmp.Dispose()
                End If
            Case "saveHTML"
                ' With two arguments, the first is the HTML text and the second is the target
                ' path. The file is written with no dialog, and the path is handed back to the
                ' script.
                If e.Arguments.Length = 2 Then ' task \n path arg
                    File.WriteAllText(e.Arguments(1), e.Arguments(0))
                    MainForm.NotifyUser("Saved HTML file successfully at " & e.Arguments(1).ToString, My.Resources.code, Nothing, "", Nothing)
                    e.Result = e.Arguments(1)
                Else
                    Try
                        ' Otherwise the user picks the path, and the first argument is still the
                        ' content. With no arguments at all, indexing it throws, and the catch
                        ' below reports the save failure to the user.
                        Dim sfd As New SaveFileDialog
                        sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                        sfd.Filter = "HTML|*.html"
                        If sfd.ShowDialog <> DialogResult.Cancel Then
                            If File.Exists(sfd.FileName) Then
                                File.WriteAllText(sfd.FileName, e.Arguments(0))
                                MainForm.NotifyUser("Saved HTML file successfully at " & sfd.FileName, My.Resources.code, Nothing, "", Nothing)
                                e.Result = New JSValue(sfd.FileName)
                            Else
                                File.WriteAllText(sfd.FileName, e.Arguments(0))
                                MainForm.NotifyUser("Saved HTML file successfully at " & sfd.FileName, My.Resources.code, Nothing, "", Nothing)
                                e.Result = New JSValue(sfd.FileName)
                            End If
                        End If
                        ' On Cancel no result was set, so the caller gets the string "null", not a
                        ' JavaScript null.
                        If e.Result = Nothing Then
                            e.Result = New JSValue("null")
                        End If
                        sfd.Dispose()
                    Catch ex As Exception
                        MainForm.NotifyUser("Could not save the HTML!", My.Resources.code, Nothing, "", Nothing)
                    End Try
                End If
            Case "loadHTML"

                Dim sfd As New OpenFileDialog
                sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                sfd.Filter = "HTML|*.html"
                sfd.Multiselect = False
                If sfd.ShowDialog <> DialogResult.Cancel Then
                    ' Packs the path and file contents into one string split by "@", e.g.
                    ' "C:\a.html@<html>…". A cancelled dialog returns the string "null".
                    e.Result = New JSValue(sfd.FileName & "@" & File.ReadAllText(sfd.FileName))
                Else
                    e.Result = New JSValue("null")
                End If
                sfd.Dispose()

            Case "createRSS"
                If e.Arguments.Length > 0 Then
                    ' The RSS window is shown first, and only then is its URL box filled from the
                    ' first argument.
                    Dim rss As New RSSCreator(MainForm.GetMainformHook)
                    rss.Show()
                    rss.urltext.Text = e.Arguments(0).ToString
                    rss.BringToFront()
                End If
            Case "setLinks"
                If e.Arguments.Length > 1 Then
                    ' The second argument chooses which cached list the first argument replaces.
                    ' GetAllofElement's injected script uses "linkeles", and any unknown selector
                    ' is ignored.
                    Select Case e.Arguments(1).ToString
                        Case "links"
                            CurrentLinks = e.Arguments(0)
                        Case "imglinks"
                            CurrentImageLinks = e.Arguments(0)
                        Case "cookies"
                            CurrentCookies = e.Arguments(0)
                        Case "linkeles"
                            CurrentLinkElements = e.Arguments(0)
                    End Select
                End If
        End Select
    End Sub

    Public Sub TSAPIHandler(ByVal sender As Object, ByVal e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            ' Joins every top site with "|". e.Result is rebuilt on each pass, so the last pass
            ' holds the full string. When the list is empty the loop never runs and no result is
            ' set.
            Case "getall"
                Dim toget As String = ""
                For i As Integer = 0 To AppSettings.TopSites.Count - 1
                    toget += AppSettings.TopSites(i)
                    If i <> AppSettings.TopSites.Count - 1 Then
                        toget += "|"
                    End If
                    e.Result = New JSValue(toget)
                Next
            Case "add"
                If e.Arguments.Length = 2 Then
                    ' Entries are stored as "first@second" from the two arguments.
                    AppSettings.TopSites.Add(e.Arguments(0).ToString & "@" & e.Arguments(1).ToString)
                End If
            Case "remove"
                If e.Arguments.Length = 1 Then
                    ' Removal needs the exact stored "first@second" text.
                    AppSettings.TopSites.Remove(e.Arguments(0))
                End If
        End Select
    End Sub

    Public Sub ExtensionAPIHandler(ByVal sender As Object, ByVal e As JavascriptMethodEventArgs)
        Select Case e.MethodName
            Case "show"
                Try
                    If e.Arguments.Length = 1 Then

                        ' Matches an extension by Name or mypath, ignoring case, and runs only the
                        ' first match.
                        For Each ext As Extension In ExtensionsPanel.Controls
                            If ext.Name.ToLower = e.Arguments(0).ToString.ToLower Or ext.mypath.ToLower = e.Arguments(0).ToString.ToLower Then
                                ext.Run()
                                Exit For
                            End If
                        Next
                    End If
                Catch ex As Exception
                    browser.ExecuteJavascript("console.log(" & Chr(34) & "Error running extension" & e.Arguments(0).ToString & Chr(34) & ");")
                End Try
            Case "enable"
                Try
                    If e.Arguments.Length = 1 Then
                        'check if it exists
                        If Directory.Exists(AppSettings.AddonBasePath & "\extensions\" & e.Arguments(0).ToString) Then
                            File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & e.Arguments(0).ToString & "\visible.txt", "show")
                            GetExtensions()
                        Else
                            browser.ExecuteJavascript("console.log(" & Chr(34) & "Extension not found. " & Chr(34) & ");")
                        End If
                    End If
                Catch ex As Exception
                End Try
            Case "disable"
                Try
                    If e.Arguments.Length = 1 Then
                        ' Unlike "show", there is no Exit For here, so every matching extension
                        ' gets "hide" written. The panel is reloaded once, after the loop.
                        For Each ext As Extension In ExtensionsPanel.Controls
                            If ext.Name.ToLower = e.Arguments(0).ToString.ToLower Or ext.mypath.ToLower = e.Arguments(0).ToString.ToLower Then
                                File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & ext.mypath & "\visible.txt", "hide")
                            End If
                        Next
                        GetExtensions()
                    End If
                Catch ex As Exception
                    browser.ExecuteJavascript("console.log(" & Chr(34) & "Error disabling extension" & e.Arguments(0).ToString & Chr(34) & ");")
                End Try
            Case "getall"
                Dim toget As String = ""
                For i As Integer = 0 To ExtensionsList.Count - 1
                    ' Pipes are removed from each name so that "|" stays a safe separator. For
                    ' example, names "A|B" and "C" give "AB|C".
                    toget += CType(ExtensionsList(i), Extension).Name.Replace("|", "")
                    If i <> ExtensionsList.Count - 1 Then
                        toget += "|"
                    End If
                Next
                e.Result = New JSValue(toget)
            Case "setStorage"
                If e.Arguments.Count = 3 Then
                    ' ExtensionStorage is two levels deep: extension id, then key, then value. A
                    ' missing id gets an empty inner dictionary first, and an existing key is
                    ' overwritten rather than added twice.
                    If ExtensionStorage.ContainsKey(e.Arguments(0)) = False Then
                        ExtensionStorage.Add(e.Arguments(0), New Dictionary(Of String, String))
                    End If
                    If ExtensionStorage(e.Arguments(0)).ContainsKey(e.Arguments(1)) = False Then
                        ExtensionStorage(e.Arguments(0)).Add(e.Arguments(1), e.Arguments(2))
                    Else
                        ExtensionStorage(e.Arguments(0))(e.Arguments(1)) = e.Arguments(2)
                    End If
                End If
            Case "getStorage"
                If e.Arguments.Count = 2 Then 'extid and key
                    If ExtensionStorage.ContainsKey(e.Arguments(0)) Then
                        If ExtensionStorage(e.Arguments(0)).ContainsKey(e.Arguments(1)) Then

                            ' A missing id and a missing key both return an empty string, so the
                            ' script cannot tell them apart from a stored empty value. A wrong
                            ' argument count leaves e.Result unset.
                            e.Result = New JSValue(ExtensionStorage(e.Arguments(0))(e.Arguments(1)))
                        Else
                            e.Result = New JSValue("")
                        End If
                    Else
                        e.Result = New JSValue("")
                    End If
                End If
            Case "setBrowserStorage"
                If e.Arguments.Count = 3 Then
                    ' Same two-level add-or-overwrite scheme as setStorage, but the dictionary
                    ' lives on the main form, so every tab sees the same data.
                    If MainForm.GetMainformHook.BrowserStorage.ContainsKey(e.Arguments(0)) = False Then
                        MainForm.GetMainformHook.BrowserStorage.Add(e.Arguments(0), New Dictionary(Of String, String))
                    End If
                    If MainForm.GetMainformHook.BrowserStorage(e.Arguments(0)).ContainsKey(e.Arguments(1)) = False Then
                        MainForm.GetMainformHook.BrowserStorage(e.Arguments(0)).Add(e.Arguments(1), e.Arguments(2))
                    Else
                        MainForm.GetMainformHook.BrowserStorage(e.Arguments(0))(e.Arguments(1)) = e.Arguments(2)
                    End If
                End If
            Case "getBrowserStorage"
                If e.Arguments.Count = 2 Then 'extid and key
                    If MainForm.GetMainformHook.BrowserStorage.ContainsKey(e.Arguments(0)) Then
                        If MainForm.GetMainformHook.BrowserStorage(e.Arguments(0)).ContainsKey(e.Arguments(1)) Then

                            e.Result = New JSValue(MainForm.GetMainformHook.BrowserStorage(e.Arguments(0))(e.Arguments(1)))
                        Else
                            e.Result = New JSValue("")
                        End If
                    Else
                        e.Result = New JSValue("")
                    End If
                End If

        End Select
    End Sub

    Private Sub browser_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles browser.MouseUp, resize.MouseUp
        ' Ends any resize drag that was started by MouseDown.
        ismousedown = False
    End Sub

    Private Sub browser_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles browser.MouseDown, resize.MouseDown
        ' Saves the form's size and position at the moment the button goes down, as the starting
        ' point for a drag.
        lastsize = MainForm.GetMainformHook.Size
        lastpoint = MainForm.GetMainformHook.Location
        Dim tmp As Point = Me.PointToClient(MousePosition)
        ' A drag starts only inside a 5-pixel band at the bottom-right corner. For example, with a
        ' browser 800 wide, 600 high and at Y 30, the point must have X above 795 and Y above 625.
        If tmp.X > browser.Width - 5 And tmp.Y > browser.Height + browser.Location.Y - 5 Then
            ismousedown = True
        End If
    End Sub

    Private Sub browser_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles browser.MouseMove, resize.MouseMove
        ' The resize grip is never offered while the form is maximized or full screen.
        If MainForm.GetMainformHook.FormState <> MainForm.FormStateType.Maximized And MainForm.GetMainformHook.FormState <> MainForm.FormStateType.FullScreen Then
            Dim tmp As Point = Me.PointToClient(MousePosition)
            ' The hover zone is 10 pixels, wider than the 5-pixel zone MouseDown needs. The
            ' resizer shows a little before a drag is possible and hides once the pointer leaves
            ' the corner.
            If tmp.Y > browser.Height + browser.Location.Y - 10 And tmp.X > browser.Width - 10 Then
                MainForm.GetMainformHook.ShowResizer()
            Else
                MainForm.GetMainformHook.rs.Hide()
            End If
        End If
    End Sub

    Public Sub GetResources(ByVal sync As Boolean)
        ' Blocks the calling thread until the document is ready, pumping messages so the page can
        ' keep loading.
        While Not browser.IsDocumentReady
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        browser.ExecuteJavascript("console.log(" & Chr(34) & "Attempting to retrieve resources..." & Chr(34) & ")")
        Try
            CurrentLinks = ""
            CurrentImageLinks = ""
            CurrentCookies = ""
            ' All three lists are cleared in every case, but only a sync call fills them again.
            ' With sync False they stay empty until setLinks supplies them.
            If Not sync Then
            Else
                ' The script keeps only img sources whose URL contains .jpg, .png, .gif or .bmp.
                ' Each match is followed by ";", so the text ends in a trailing separator.
                Dim img As String = "function getImgs() {var imgs = document.getElementsByTagName(" & Chr(34) & "img" & Chr(34) & "); var imgurls = " & Chr(34) & Chr(34) & "; for (i = 0; i < imgs.length; i++) {if (imgs[i].src.indexOf(" & Chr(34) & ".jpg" & Chr(34) & ") > -1 || imgs[i].src.indexOf(" & Chr(34) & ".png" & Chr(34) & ") > -1 || imgs[i].src.indexOf(" & Chr(34) & ".gif" & Chr(34) & ") > -1 || imgs[i].src.indexOf(" & Chr(34) & ".bmp" & Chr(34) & ") > -1) {imgurls += imgs[i].src + " & Chr(34) & ";" & Chr(34) & "; }} return imgurls;} getImgs();"
                Dim tmp As JSValue = browser.ExecuteJavascriptWithResult(img)
                ' Re-joins with "|". "a.png;b.gif;" splits into "a.png", "b.gif" and "", giving
                ' "a.png|b.gif|" with a trailing pipe.
                Dim t() = tmp.ToString.Split(";")
                For i As Integer = 0 To t.Length - 1 Step 1
                    CurrentImageLinks += t(i)
                    If i <> t.Length - 1 Then
                        CurrentImageLinks += "|"
                    End If
                Next

                ' Here ";" is placed only between hrefs, so the joined list has no trailing pipe.
                ' A URL that itself contains ";" is split into pieces.
                Dim links As String = "function getLinks() {var links = document.getElementsByTagName(" & Chr(34) & "a" & Chr(34) & "); var linkurls = " & Chr(34) & Chr(34) & "; for (i = 0; i < links.length; i++) {linkurls += links[i].href;if (i != links.length - 1){linkurls += " & Chr(34) & ";" & Chr(34) & ";}  } return linkurls;} getLinks();"
                Dim tmp2 As JSValue = browser.ExecuteJavascriptWithResult(links)
                Dim t2() = tmp2.ToString.Split(";")
                For i As Integer = 0 To t2.Length - 1
                    CurrentLinks += t2(i)
                    If i <> t2.Length - 1 Then
                        CurrentLinks += "|"
                    End If
                Next

                Dim cookies As String = "document.cookie;"
                Dim tmp1 As JSValue = browser.ExecuteJavascriptWithResult(cookies)
                ' document.cookie separates pairs with "; ", so "x=1; y=2" becomes "x=1| y=2",
                ' keeping the leading space.
                Dim t1() = tmp1.ToString.Split(";")
                For i As Integer = 0 To t1.Length - 1
                    CurrentCookies += t1(i)
                    If i <> t1.Length - 1 Then
                        CurrentCookies += "|"
                    End If
                Next
            End If
            ' Runs after every successful pass, sync or not. Any exception in the block is logged
            ' via Console.AddMessageToConsole and does not reach the caller.
            GetAllofElement()
        Catch ex As Exception
            Console.AddMessageToConsole(ex.ToString)
        End Try
    End Sub

    Sub GetAllofElement()
        ' The script is injected only when the current source differs from LastResourceURL.
        If LastResourceURL <> browser.Source.ToString Then
            ' Each link tag is cloned into a div so its full markup can be read. The first "|" in
            ' each tag is removed, since "|" joins the tags, and the result is sent back through
            ' melvatra.developer.setLinks with the "linkeles" selector, which fills
            ' CurrentLinkElements.
            browser.ExecuteJavascript("getLinkEles(); function getLinkEles(){var eles = document.getElementsByTagName(" & Chr(34) & "link" & Chr(34) & "); var str = " & Chr(34) & Chr(34) & "; for (i=0;i<eles.length;i++){var wrap = document.createElement('div'); wrap.appendChild(eles[i].cloneNode(true)); str += wrap.innerHTML.replace('|',''); if (i != eles.length - 1) {str += " & Chr(34) & "|" & Chr(34) & ";}} melvatra.developer.setLinks(str," & Chr(34) & "linkeles" & Chr(34) & ");}")
        End If
    End Sub
#End Region


End Class
