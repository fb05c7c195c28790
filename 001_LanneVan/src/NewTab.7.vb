' Code-behind for a browser tab's context-menu commands, address-bar autocomplete and site-rating
' lookups. Menu handlers read the clicked image, link or selection from cminfo and act on the
' browser control, the clipboard or new windows. Autocomplete runs in two stages: the
' SuggestionGetter worker calls GetSuggestions off the UI thread, and its completion handler fills
' AutoCompleteLB and then calls BuildACItems to add history, favorites, top sites, past searches
' and a calculator result. The WOTAPIGet worker calls GetWOTResults, and its completion handler
' stores the rating in LastWOTURL and LastWOTData and may add the host to the block list.
Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Imports System.ComponentModel
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Linq
Imports System.Threading
Imports System.IO

Partial Public Class NewTab
    Inherits UserControl

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyImageToolStripMenuItem.Click
        ' Downloads the image under the cursor again, with a one-second timeout, and decodes it
        ' into a Bitmap for the clipboard. Nothing here catches a failed request or an undecodable
        ' stream.
        Dim request As HttpWebRequest = WebRequest.Create(cminfo.SourceURL)
        request.Timeout = 1000
        Using response As HttpWebResponse = request.GetResponse()
            Using imgStream As Stream = response.GetResponseStream()
                Clipboard.SetImage(Image.FromStream(imgStream))
            End Using
        End Using
    End Sub

    Private Sub takeascreenshot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles takeascreenshot.Click
        Dim ssf As New SSMain
        ssf.ShowDialog()
        ssf.BringToFront()
    End Sub

    Private Sub CopyImageURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyImageURLToolStripMenuItem.Click
        Clipboard.SetText(cminfo.SourceURL.ToString)
    End Sub

    Private Sub SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SToolStripMenuItem.Click
        ' SaveImageAt works from the recorded mouse position, not the source URL, and its Boolean
        ' result picks which notification the user sees.
        If browser.SaveImageAt(cminfo.MouseX, cminfo.MouseY) Then
            MainForm.NotifyUser("Image saved succesfully!", My.Resources.image, Nothing, "", Nothing)
        Else
            MainForm.NotifyUser("Could not save image!", SystemIcons.Exclamation.ToBitmap, Nothing, "", Nothing)
        End If
    End Sub

    Private Sub UseImageAsThemeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseImageAsThemeToolStripMenuItem.Click
        Dim addthfor As New AddTheme
        ' The theme dialog's preview loads the image straight from its web URL. The form is
        ' disposed once the modal dialog returns.
        addthfor.BackImage.ImageLocation = cminfo.SourceURL.ToString
        addthfor.ShowDialog()
        addthfor.Dispose()
    End Sub

    Private Sub SearchGoogleForToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchGoogleForToolStripMenuItem.Click
        Try
            ' Only spaces are turned into '+', and no other characters are encoded. A selection
            ' that cannot form a valid Uri is ignored.
            browser.Source = New Uri("https://www.google.com/search?q=" & cminfo.SelectionText.Replace(" ", "+"))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ViewPageSourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPageSourceToolStripMenuItem.Click
        mytab.TabStrip.AddSourceTab(browser.Source.ToString)
    End Sub

    Private Sub BackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem1.Click
        browser.GoBack()
    End Sub

    Private Sub ForwardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardToolStripMenuItem.Click
        browser.GoForward()
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        browser.Reload(True)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim folderdialog As New FolderBrowserDialog With {.RootFolder = Environment.SpecialFolder.Personal}
        ' Any result other than Cancel prints the page into the chosen folder with the default
        ' print settings.
        If folderdialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            browser.PrintToFile(folderdialog.SelectedPath, Awesomium.Core.PrintConfig.Default)
        End If
        folderdialog.Dispose()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' A separate WinForms WebBrowser loads the same address, because its ShowSaveAsDialog
        ' needs a fully loaded document.
        Dim microsoftWebBrowser1 As New System.Windows.Forms.WebBrowser
        microsoftWebBrowser1.ScriptErrorsSuppressed = True
        microsoftWebBrowser1.Navigate(browser.Source)
        ' DoEvents keeps the message loop pumping so that the hidden browser can finish loading.
        ' The 10 ms sleep stops the wait from spinning the CPU.
        While microsoftWebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        End While
        microsoftWebBrowser1.ShowSaveAsDialog()
        microsoftWebBrowser1.Dispose()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        browser.Copy()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        browser.Cut()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        browser.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        browser.SelectAll()
    End Sub

    Private Sub ReadSelectedText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadSelectedText.Click
        ' The speech voice is created by late binding on first use. The same object is then reused
        ' by every later click on this tab.
        If SAPI Is Nothing Then
            SAPI = CreateObject("SAPI.spvoice")
        End If
        SAPI.speak(cminfo.SelectionText)
    End Sub

    Private Sub OpenImageInNewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenImageInNewTabToolStripMenuItem.Click
        mytab.AddTab(cminfo.SourceURL.ToString, True)
    End Sub

    Private Sub BookmarkThisLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarkThisLinkToolStripMenuItem.Click
        AddFav(cminfo.LinkURL.ToString)
    End Sub

    Private Sub OpenInNewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInNewWindowToolStripMenuItem.Click
        Dim newwin As New Popup(cminfo.LinkURL.ToString, True)
        newwin.Show()
        newwin.BringToFront()
    End Sub

    Private Sub TranslateThisPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TranslateThisPageToolStripMenuItem.Click
        ' Runs script that adds an external translator script element at the top of the page body.
        ' The translation is done by that loaded script, not by this code.
        browser.ExecuteJavascript("location.href=""javascript:(function(){var s = document.createElement('script'); s.type = 'text/javascript'; s.src = 'http://labs.microsofttranslator.com/bookmarklet/default.aspx?f=js&to=en'; document.body.insertBefore(s, document.body.firstChild);})()"";")
    End Sub

    Private Sub TranslateThisLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TranslateThisLinkToolStripMenuItem.Click
        ' The translation URL fixes the source language as Spanish and the target as English, and
        ' it appends the link unencoded.
        browser.Source = New Uri("https://translate.google.com/translate?hl=en&sl=es&tl=en&u=" & cminfo.LinkURL.ToString)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TranslateSelectionToolStripMI.Click
        ' Uses the same fixed Spanish-to-English URL as the link command, but passes the selected
        ' text where the page address would go.
        browser.Source = New Uri("https://translate.google.com/translate?hl=en&sl=es&tl=en&u=" & cminfo.SelectionText.ToString)
    End Sub

    ''' <summary>
    ''' Always returns a String array, so callers can index it. Offline, on an empty term, with
    ''' suggestions off, or on any exception, the result is just the term split on '|', for example
    ''' "abc" gives {"abc"}.
    ''' </summary>
    Public Function GetSuggestions(ByVal term As String) As Array
        If My.Computer.Network.IsAvailable = False Then
            Return term.Split("|")
        End If
        Try
            If AppSettings.UseSuggestions = True And term <> "" Then
                ' Terms with this prefix get a fixed list of the browser's internal page
                ' addresses, with the major version number inserted, and no network call is made.
                If term.StartsWith("airb") Then
                    Dim aboutitems As String() = ("melvatra|melvatra technologies|melvatra " & My.Application.Info.Version.Major.ToString & "|melvatra://newtab|melvatra://history|melvatra://favorites|melvatra://search|melvatra://editor|melvatra://about|melvatra youtube").Split("|")
                    GetSuggestions = aboutitems
                    Exit Function
                End If
                Dim request As Net.HttpWebRequest = Net.WebRequest.Create("https://suggestqueries.google.com/complete/search?client=firefox&q=" & term)
                ' Setting no proxy skips proxy lookup, and the 800 ms timeout keeps a slow reply
                ' from holding up suggestions.
                request.Proxy = Nothing
                request.Timeout = 800
                Using response As Net.HttpWebResponse = request.GetResponse()
                    Using responseStream As IO.Stream = response.GetResponseStream()
                        Using sr As New IO.StreamReader(responseStream)
                            Dim x As String = ""
                            ' Each extension folder whose name contains the term
                            ' (case-insensitive) is added first as "EXT:name,". For example,
                            ' folder "NoteTaker" and term "note" give "EXT:NoteTaker,".
                            For i As Integer = 0 To System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions").Length - 1
                                If System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")(i).Substring(System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")(i).LastIndexOf("\") + 1).ToLower.Contains(term.ToLower) Then
                                    x += "EXT:" & System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")(i).Substring(System.IO.Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")(i).LastIndexOf("\") + 1)
                                    x &= ","
                                    Console.AddMessageToConsole("Added extension suggestion: " & x)
                                End If
                            Next
                            ' The response's quotes and brackets are stripped so that extension
                            ' entries and web suggestions split into one flat list on commas. For
                            ' example, ["ab",["abc","abd"]] becomes {"ab","abc","abd"}.
                            Dim newStr1 As String = (x & sr.ReadToEnd).Replace("""", "").Replace("[", "").Replace("]", "")
                            Dim donestr As String() = newStr1.Split(",")
                            If donestr.Length > 0 Then
                                For i As Integer = 0 To donestr.Count - 1
                                    ' Index 0 is skipped when caching suggestions. Without
                                    ' extension matches it is the echoed query, with matches it is
                                    ' the first extension entry. Entries already in
                                    ' AppSettings.Suggestions are not added again.
                                    If Not AppSettings.Suggestions.Contains(donestr(i)) And Not i = 0 Then
                                        AppSettings.Suggestions.Add(donestr(i))
                                    End If
                                Next
                            End If
                            GetSuggestions = donestr
                            Exit Function
                        End Using
                    End Using
                End Using
            End If
            GetSuggestions = term.Split("|")
            Exit Function
        Catch ex As Exception
            GetSuggestions = term.Split("|")
        End Try
    End Function

    Private Sub SuggestionGetter_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SuggestionGetter.DoWork
        ' Runs on a worker thread, so GetSuggestions must not touch UI controls.
        e.Result = GetSuggestions(e.Argument)
    End Sub

    Private Sub SuggestionGetter_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SuggestionGetter.RunWorkerCompleted
        Dim i As Integer
        Try
            ' Disposing a child removes it from the Controls collection, so the loop runs
            ' backwards to keep the remaining indexes valid.
            For i = AutoCompleteLB.Controls.Count - 1 To 0 Step -1
                AutoCompleteLB.Controls.Item(i).Dispose()
            Next
        Catch ex As Exception

        End Try
        If e.Result IsNot Nothing Then
            Dim newsugg As ACItem
            Dim searchsugg As ACItem
            For i = 0 To CType(e.Result, Array).Length - 1
                ' Blank entries are skipped, such as the empty piece left after a trailing comma.
                If Not String.IsNullOrWhiteSpace(CType(e.Result, Array)(i)) Then
                    If CType(e.Result, Array)(i).ToString.StartsWith("EXT:") Then
                        Try
                            ' Extension entries become "Open name..." items that point at the
                            ' "EXT:name" string. Their icon is the file named on the third line of
                            ' the extension's info.txt. A missing file or a short info.txt throws,
                            ' and that item is silently left out.
                            newsugg = New ACItem("Open " & Regex.Unescape(CType(e.Result, Array)(i)).Replace("EXT:", "") & "...", Regex.Unescape(CType(e.Result, Array)(i)), ImageFromFile(AppSettings.AddonBasePath & "\extensions\" & Regex.Unescape(CType(e.Result, Array)(i)).Replace("EXT:", "") & "\" & File.ReadAllLines(AppSettings.AddonBasePath & "\extensions\" & Regex.Unescape(CType(e.Result, Array)(i)).Replace("EXT:", "") & "\info.txt")(2)), Me)
                            AutoCompleteLB.Controls.Add(newsugg)
                            newsugg.BringToFront()
                        Catch ex As Exception

                        End Try
                    Else
                        If Not Regex.Unescape(CType(e.Result, Array)(i)).StartsWith("= ") Then
                            searchsugg = New ACItem(Regex.Unescape(CType(e.Result, Array)(i)), Regex.Unescape(CType(e.Result, Array)(i)), My.Resources.search, Me)
                            AutoCompleteLB.Controls.Add(searchsugg)
                            searchsugg.BringToFront()
                        Else
                            searchsugg = New ACItem(Regex.Unescape(CType(e.Result, Array)(i)), urlbar.Text, My.Resources.calculator, Me)
                            AutoCompleteLB.Controls.Add(searchsugg)
                            searchsugg.BringToFront()
                        End If
                    End If

                End If
            Next
        End If
        ' The first array element goes to BuildACItems as the term. That is the echoed query or
        ' the first extension entry, and it becomes the calculator item's target.
        BuildACItems(CType(e.Result, Array)(0))
    End Sub

    Public Sub BuildACItems(ByVal term As String)
        ' Processes pending UI messages before the lists are rebuilt. All eight lists are cleared
        ' so that nothing from the previous keystroke remains.
        Application.DoEvents()
        histitems.Clear()
        favitems.Clear()
        dbitems.Clear()
        searches.Clear()
        dbacs.Clear()
        favacs.Clear()
        histacs.Clear()
        shist.Clear()
        Dim i As Integer
        'History
        For i = 0 To AppSettings.History.Count - 1
            ' History matches are capped at two with web suggestions on and one with them off.
            ' Favorites, top sites and search history are capped at two each.
            If AppSettings.UseSuggestions = True Then
                If histitems.Count = 2 Then
                    Exit For
                End If
            Else
                If histitems.Count = 1 Then
                    Exit For
                End If
            End If
            ' Text that contains a dot or is longer than five characters is matched against the
            ' whole "title@url" history entry. Shorter text is matched only against the part
            ' before '@'.
            If urlbar.Text.Contains(".") Or urlbar.Text.Length > 5 Then
                If AppSettings.History(i).ToLower.Contains(urlbar.Text.ToLower) Then
                    If histitems.Count > 0 Then
                        For n = 0 To histitems.Count - 1
                            If Not histitems(n).Split("@")(1) = AppSettings.History(i).Split("@")(1) Then
                                histitems.Add(AppSettings.History(i))
                            End If
                        Next
                    Else
                        histitems.Add(AppSettings.History(i))
                    End If
                End If
            Else
                If AppSettings.History(i).Split("@")(0).ToLower.Contains(urlbar.Text.ToLower) Then
                    If histitems.Count > 0 Then
                        For n = 0 To histitems.Count - 1
                            If Not histitems(n).Split("@")(0) = AppSettings.History(i).Split("@")(0) Then
                                histitems.Add(AppSettings.History(i))
                            End If
                        Next
                    Else
                        histitems.Add(AppSettings.History(i))
                    End If
                End If
            End If

        Next

        'Favorites
        For i = 0 To AppSettings.Favorites.Count - 1
            If favitems.Count = 2 Then
                Exit For
            End If
            If AppSettings.Favorites(i).Split("@")(0).ToLower.Contains(urlbar.Text.ToLower) Then
                favitems.Add(AppSettings.Favorites(i))
            End If
        Next
        'Searches
        For i = AutoCompleteLB.Suggestions.Count - 1 To 0 Step -1
            searches.Add(AutoCompleteLB.Suggestions(i))
            AutoCompleteLB.Controls.Remove(AutoCompleteLB.Suggestions(i))
        Next
        Try
            'Search history
            For i = 0 To AppSettings.SearchHistory.Count - 1
                If shist.Count = 2 Then
                    Exit For
                End If
                ' First pass: past searches that start with the typed text are appended.
                If AppSettings.SearchHistory(i).ToLower.StartsWith(urlbar.Text.ToLower) And Not shist.Contains(AppSettings.SearchHistory(i)) Then
                    shist.Add(AppSettings.SearchHistory(i))
                End If
            Next
            For i = 0 To AppSettings.SearchHistory.Count - 1
                If shist.Count = 2 Then
                    Exit For
                End If
                ' Second pass: searches that only contain the text fill any remaining room and are
                ' inserted at the front. For example, with prefix match "cat food" and typed
                ' "cat", a contains-match "wild cat" gives {"wild cat","cat food"}.
                If AppSettings.SearchHistory(i).ToLower.Contains(urlbar.Text.ToLower) And Not shist.Contains(AppSettings.SearchHistory(i)) Then
                    shist.Insert(0, AppSettings.SearchHistory(i))
                End If
            Next
        Catch ex As Exception

        End Try

        'Dashboard
        For i = 0 To AppSettings.TopSites.Count - 1
            If dbitems.Count = 2 Then
                Exit For
            End If
            If AppSettings.TopSites(i).Split("@")(0).ToLower.Contains(urlbar.Text.ToLower) Then
                dbitems.Add(AppSettings.TopSites(i))
            End If
        Next

        ' Every "label@url" entry becomes an item that shows "label - url" and navigates to the
        ' url. The icon shows which source the entry came from.
        For i = 0 To dbitems.Count - 1
            dbacs.Add(New ACItem(dbitems(i).Split("@")(0) & " - " & dbitems(i).Split("@")(1), dbitems(i).Split("@")(1), My.Resources.dashboard, Me))
        Next
        For i = 0 To favitems.Count - 1
            favacs.Add(New ACItem(favitems(i).Split("@")(0) & " - " & favitems(i).Split("@")(1), favitems(i).Split("@")(1), My.Resources.NewStar, Me))
        Next
        For i = 0 To histitems.Count - 1
            histacs.Add(New ACItem(histitems(i).Split("@")(0) & " - " & histitems(i).Split("@")(1), histitems(i).Split("@")(1), My.Resources.clock3, Me))
        Next
        ' Suggestions are re-added from last to first, and only the ones at index 7 or below, so
        ' at most eight return.
        For i = searches.Count - 1 To 0 Step -1
            If i <= 7 Then
                AutoCompleteLB.Controls.Add(searches(i))
            End If
        Next
        For i = 0 To histacs.Count - 1
            AutoCompleteLB.Controls.Add(histacs(i))
        Next
        For i = 0 To favacs.Count - 1
            AutoCompleteLB.Controls.Add(favacs(i))
        Next
        For i = 0 To dbacs.Count - 1
            AutoCompleteLB.Controls.Add(dbacs(i))
        Next
        For i = 0 To shist.Count - 1
            AutoCompleteLB.Controls.Add(New ACItem(shist(i), shist(i), My.Resources.search, Me))
        Next
        Try
            ' Function names are capitalised for NCalc, and pi is given as 3.14. For example,
            ' "sqrt(16)" becomes "Sqrt(16)" and evaluates to 4, which adds "= 4". Text that is not
            ' an expression throws and only logs to the console.
            Dim exprs As New NCalc.Expression(urlbar.Text.Replace("sqrt", "Sqrt").Replace("cos", "Cos").Replace("sin", "Sin").Replace("tan", "Tan").Replace("pi", "pi").Replace("abs", "Abs"))
            exprs.Parameters.Add("pi", "3.14")
            Dim nres = exprs.Evaluate()
            AutoCompleteLB.Controls.Add(New ACItem("= " & nres.ToString, term, My.Resources.calculator, Me))
        Catch ex As Exception
            Console.AddMessageToConsole("Failed calculation")
        End Try
        Try
            ' The list hides itself when no source produced an item, and otherwise it is shown.
            If AutoCompleteLB.Controls.Count = 0 Then
                AutoCompleteLB.Visible = False
                Exit Sub
            End If
            If AutoCompleteLB.Visible = False Then
                AutoCompleteLB.Visible = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub URLbar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles urlbar.KeyUp
        ' Every key except Enter re-shows the list when suggestions are on. This handler does not
        ' start a new lookup.
        If e.KeyCode <> Keys.Return Then
            If AppSettings.UseSuggestions = True Then
                If AutoCompleteLB.Visible = False Then
                    AutoCompleteLB.Visible = True
                End If
            End If
        End If
    End Sub

    Private Sub AutoCompleteLB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browser.LoadingFrameComplete

    End Sub

    Private Sub showac() Handles urlbar.GotFocus
        If AppSettings.UseSuggestions = True Then
        End If
    End Sub

    Public Function GetWOTResults(ByVal host As String) As String

        ' The result always begins with "host@", so callers can split on '@' even when the request
        ' fails and nothing is appended.
        Dim res As String = host & "@"
        Dim api As String = "https://api.mywot.com/0.4/public_link_json2?hosts=" & host & "/&callback=process&key=YOUR_WOT_API_KEY"
        Try
            Dim request As Net.HttpWebRequest = Net.WebRequest.Create(api)
            request.Proxy = Nothing
            request.Timeout = 1500
            Dim response As Net.HttpWebResponse = request.GetResponse()
            Dim responseStream As IO.Stream = response.GetResponseStream()
            Dim sr As New IO.StreamReader(responseStream)
            Dim newStr1 As String = sr.ReadToEnd
            res &= newStr1
            sr.Close()
            sr.Dispose()
            responseStream.Close()
            responseStream.Dispose()
            response.Close()
        Catch ex As Exception

        End Try

        ' Removing "process(" and every ")" strips the JSONP callback wrapper and leaves the JSON
        ' body after the '@'.
        Return res.Replace("process(", "").Replace(")", "")
    End Function

    Private Sub WOTAPIGet_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles WOTAPIGet.DoWork
        e.Result = GetWOTResults(e.Argument)
    End Sub
    Private Sub WOTAPIGet_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles WOTAPIGet.RunWorkerCompleted
        ' Index 1 always exists because GetWOTResults always includes the '@'.
        System.Console.WriteLine("Recieved WOT Result for " & e.Result.ToString.Split("@")(0) & ":    " & e.Result.ToString.Split("@")(1))
        LastWOTURL = e.Result.ToString.Split("@")(0)
        Try
            Dim filtstr As String = e.Result.ToString.Split("@")(1)
            ' Keeps the second comma-separated field of the reply. The text after its last '[' is
            ' then taken, skipping the bracket and the next character. For example, a field ending
            ' "[ 93" yields "93", which is stored as "host|93".
            filtstr = filtstr.Split(",")(1)
            LastWOTData = e.Result.ToString.Split("@")(0) & "|" & filtstr.Substring(filtstr.LastIndexOf("[") + 2)
            ' A value below 41 adds the host to the block list. Text that does not parse as an
            ' integer throws, and the catch leaves the list unchanged.
            If CInt(LastWOTData.Split("|")(1)) < 41 Then
                AppSettings.wotblocklist.Add(LastWOTData.Split("|")(0))
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
