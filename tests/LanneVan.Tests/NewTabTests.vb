' Drives NewTab pages inside a real MainForm. StartBrowser clears the command line and the saved
' session, forces Google search and history on, opens one tab and waits for its opening slide.
' Each test then calls CloseBrowser in Finally. TypeInBar fills the address bar and fires its key
' handler. Find reaches controls by name, and WhenShown answers dialogs; it must be armed before
' the click that opens the dialog. AppSettings.History and Favorites are shared lists, so each
' test clears them when it ends.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Awesomium.Core
Imports LanneVan

''' <summary>
''' The tab's jobs driven as a user drives them in the browser window: the address bar, the
''' suggestions, the star, the history and the page scripting interface.
''' </summary>
<Collection("MelvaTra_Config")>
Public Class NewTabTests

    ' Starts the browser window as Program does, without command-line URLs, and opens url in a tab.
    Private Shared Function StartBrowser(url As String) As MainForm
        ' Empty arguments stop MainForm from opening URLs left by an earlier test's
        ' SetCommandLine.
        SetCommandLine({})
        ' A saved session would be reopened first; the test starts from none.
        AppSettings.Session.Clear()
        If Directory.Exists(AppSettings.AddonBasePath) Then File.WriteAllText(AppSettings.SettingsPath & "session.ini", "")
        Dim f As New MainForm
        f.Show()
        Application.DoEvents()
        ' These are set after Show, so they override whatever MainForm loaded from its settings at
        ' start.
        AppSettings.SearchEngine = "Google"
        AppSettings.HistoryOn = True
        f.TabControl1.AddTab(url, True)
        ' Page(f) reads the selected tab, and a tab only selects itself once its slide ends, so
        ' this wait must come before any use of Page.
        WaitForTabs(f)
        Return f
    End Function

    ' Closes the window. Pages of tabs in the background are not on it, so they (and their
    ' loading-animation timers) are disposed here, with the first-run wizard it leaves open.
    Private Shared Sub CloseBrowser(f As MainForm)
        ' The pages are gathered before Close, because after Close the tab list can no longer be
        ' used to reach the background pages.
        Dim pages = f.TabControl1.Tabs.Select(Function(t) t.AttachedControl).ToList()
        f.Close()
        For Each c In pages : c.Dispose() : Next
        If Application.OpenForms("Welcome") IsNot Nothing Then Application.OpenForms("Welcome").Close()
    End Sub

    ''' <summary>
    ''' Returns the NewTab in the selected tab. The cast throws if the attached control is of
    ''' another type.
    ''' </summary>
    Private Shared Function Page(f As MainForm) As NewTab
        Return CType(f.TabControl1.SelectedTab.AttachedControl, NewTab)
    End Function

    ' Types text into the address bar; a key is released as it is on the keyboard.
    Private Shared Sub TypeInBar(nt As NewTab, text As String, key As Keys)
        Dim bar = Find(Of TextBox)(nt, "urlbar")
        bar.Focus()
        bar.Text = text
        ' OnKeyUp is protected, so it is invoked through reflection. This raises the bar's KeyUp
        ' with the given key, as a real key release would.
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {New KeyEventArgs(key)})
        ' The page loads from the message loop.
        Dim sw = Diagnostics.Stopwatch.StartNew()
        ' The loop pumps messages for a fixed 200 ms. It does not wait on any condition, so slower
        ' work may still be pending when it returns.
        Do
            Application.DoEvents()
        Loop While sw.ElapsedMilliseconds < 200
    End Sub

    Private Shared Function NotificationTexts(f As MainForm) As List(Of String)
        ' Reads each open notification's text from its Label1.
        Return f.MyNotifications.Select(Function(n) Find(Of Label)(n, "Label1").Text).ToList()
    End Function

    <Theory>
    <InlineData("example.com", "http://example.com/")>
    <InlineData("kittens", "https://www.google.com/search?q=kittens")>
    <InlineData("melvatra://history", "/newtab/history.html")>
    <InlineData("melvatra://newtab", "/newtab/newtab.html")>
    <InlineData("melvatra://about", "/newtab/about.html")>
    Public Sub AddressBarOpensWhatWasTyped(typed As String, expectedEnd As String)
        WithSettingsFolder(Sub()
                               Dim f = StartBrowser("http://start.test/")
                               Try
                                   TypeInBar(Page(f), typed, Keys.Enter)
                                   Assert.EndsWith(expectedEnd, Page(f).browser.Source.AbsoluteUri)
                               Finally
                                   CloseBrowser(f)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub ExtensionNotEnabledIsNotRunButNamed()
        WithSettingsFolder(Sub()
                               ' A visible.txt holding "hide" marks the extension as not enabled.
                               Directory.CreateDirectory(AppSettings.AddonBasePath & "\extensions\Offext")
                               File.WriteAllText(AppSettings.AddonBasePath & "\extensions\Offext\visible.txt", "hide")
                               Dim f = StartBrowser("http://start.test/")
                               Try
                                   ' "EXT:" followed by a folder name asks to run that extension.
                                   ' Because it is not enabled, a notification appears and the
                                   ' page stays where it was.
                                   TypeInBar(Page(f), "EXT:Offext", Keys.Enter)
                                   Assert.Contains("You must enable the extension first!", NotificationTexts(f))
                                   Assert.Equal("http://start.test/", Page(f).browser.Source.ToString)
                                   ' Nor is it among the enabled extensions a page script asks for.
                                   Page(f).InitializeExtension()
                                   ' getall returns the enabled extension names joined by "|".
                                   Assert.DoesNotContain("Offext", Page(f).extensionapi1.Invoke("getall").ToString.Split("|"c))
                               Finally
                                   CloseBrowser(f)
                                   Directory.Delete(AppSettings.AddonBasePath & "\extensions\Offext", True)
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' "2+2*2" gives "= 6", so multiplication is done first (2*2, then +2). History and favourite
    ''' entries are stored as "title@url" and offered as "title - url" when the title starts with
    ''' what was typed.
    ''' </summary>
    <Theory>
    <InlineData("2+2*2", "= 6")>
    <InlineData("Kitten", "Kitten pictures - http://kittens.test/")>
    <InlineData("Fav", "Favourite page - http://fav.test/")>
    Public Sub SuggestionsOfferCalculatorHistoryAndFavorites(typed As String, offered As String)
        WithSettingsFolder(Sub()
                               Dim f = StartBrowser("http://start.test/")
                               AppSettings.History.Insert(0, "Kitten pictures@http://kittens.test/")
                               AppSettings.Favorites.Add("Favourite page@http://fav.test/")
                               Try
                                   ' Any key other than Enter makes the bar suggest instead of
                                   ' navigating.
                                   TypeInBar(Page(f), typed, Keys.T)
                                   Dim box = Find(Of ACBox)(Page(f), "AutoCompleteLB")
                                   Dim sw = Diagnostics.Stopwatch.StartNew()
                                   ' Suggestions can arrive after TypeInBar returns, so the test
                                   ' polls for up to 5 s before asserting.
                                   While sw.ElapsedMilliseconds < 5000 AndAlso Not box.Suggestions.Any(Function(i) i.mytext = offered)
                                       Application.DoEvents()
                                       Threading.Thread.Sleep(20)
                                   End While
                                   Assert.Contains(offered, box.Suggestions.Select(Function(i) i.mytext))
                               Finally
                                   AppSettings.History.Clear()
                                   AppSettings.Favorites.Clear()
                                   CloseBrowser(f)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub StarAddsThePageAndSecondClickRemovesIt()
        WithSettingsFolder(Sub()
                               Dim f = StartBrowser("http://fav.test/")
                               AppSettings.Favorites.Clear()
                               Try
                                   Dim nt = Page(f)
                                   ' The title is asked in an input box; the test types it.
                                   WhenShown(Function(fo) fo.GetType() Is GetType(Form) AndAlso fo.AcceptButton IsNot Nothing,
                                             Sub(box)
                                                 box.Controls.OfType(Of TextBox)().First().Text = "My page"
                                                 box.AcceptButton.PerformClick()
                                             End Sub)
                                   Find(Of Button)(nt, "fav").PerformClick()
                                   ' The favourite is stored as "title@url" and also appears as a
                                   ' Favorite button on the tab's favourites bar.
                                   Assert.Equal({"My page@http://fav.test/"}, AppSettings.Favorites.Cast(Of String))
                                   Assert.Equal({"My page"}, Find(Of FlowLayoutPanel)(nt, "favbar").Controls.OfType(Of Favorite).Select(Function(b) b.Text))
                                   ' The second click asks whether to remove it; the test confirms.
                                   WhenShown(Function(fo) fo.Name = "MessageBox", Sub(box) Find(Of Button)(box, "OK_Button").PerformClick())
                                   Find(Of Button)(nt, "fav").PerformClick()
                                   Assert.Empty(AppSettings.Favorites)
                               Finally
                                   AppSettings.Favorites.Clear()
                                   CloseBrowser(f)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub HistoryKeepsUnder200Visits()
        WithSettingsFolder(Sub()
                               Dim f = StartBrowser("http://start.test/")
                               Try
                                   AppSettings.History.Clear()
                                   ' This seeds 199 entries, Old 0 to Old 198.
                                   For i = 0 To 198
                                       AppSettings.History.Add("Old " & i & "@http://old.test/" & i)
                                   Next
                                   TypeInBar(Page(f), "http://new.test/", Keys.Enter)
                                   ' The new visit is inserted at index 0 and the count stays at
                                   ' 199, so the oldest entry, Old 198, is dropped and Old 197
                                   ' becomes the last (index 198).
                                   Assert.Equal(199, AppSettings.History.Count)
                                   Assert.EndsWith("@http://new.test/", AppSettings.History(0))
                                   Assert.Equal("Old 197@http://old.test/197", AppSettings.History(198))
                               Finally
                                   AppSettings.History.Clear()
                                   CloseBrowser(f)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub ScriptInterfaceAnswersPageCalls()
        WithSettingsFolder(Sub()
                               Dim f = StartBrowser("http://js.test/")
                               AppSettings.History.Clear()
                               AppSettings.History.Add("A@http://a.test/")
                               AppSettings.History.Add("B@http://b.test/")
                               AppSettings.Favorites.Clear()
                               AppSettings.Favorites.Add("F@http://f.test/")
                               Try
                                   Dim nt = Page(f)
                                   ' The stand-in renderer has no script engine, so the page's calls are made here.
                                   nt.InitializeExtension()
                                   ' Wraps each string argument in a JSValue, invokes the named
                                   ' method on the interface and returns the result as a string.
                                   Dim JS = Function(api As JSObject, name As String, args As String()) api.Invoke(name, args.Select(Function(a) New JSValue(a)).ToArray()).ToString
                                   Assert.Contains("http://js.test/", JS(nt.mainapi1, "getallURLs", {}).Split("|"c))
                                   Assert.Equal("http://js.test/", JS(nt.mainapi1, "getCurrentURL", {}))
                                   ' The entry whose address holds "a.test" is removed, and only B
                                   ' is left.
                                   JS(nt.histapi1, "removebyurl", {"a.test"})
                                   Assert.Equal("B@http://b.test/", JS(nt.histapi1, "getall", {}))
                                   ' The "|" in the title is stripped, so "New|Fav" is stored as
                                   ' "NewFav" and getall's "|" separator stays unambiguous.
                                   JS(nt.favapi1, "add", {"New|Fav", "http://n.test/"})
                                   Assert.Equal("F@http://f.test/|NewFav@http://n.test/", JS(nt.favapi1, "getall", {}))
                                   JS(nt.extensionapi1, "setStorage", {"ext", "k", "v"})
                                   Assert.Equal("v", JS(nt.extensionapi1, "getStorage", {"ext", "k"}))
                                   ' A key that was never set reads back as an empty string.
                                   Assert.Equal("", JS(nt.extensionapi1, "getStorage", {"ext", "other"}))
                                   JS(nt.mainapi1, "navigateTo", {"http://next.test/"})
                                   Assert.Equal("http://next.test/", nt.browser.Source.ToString)
                               Finally
                                   AppSettings.History.Clear()
                                   AppSettings.Favorites.Clear()
                                   CloseBrowser(f)
                               End Try
                           End Sub)
    End Sub
End Class
