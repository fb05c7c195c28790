''' <summary>
''' Builds favorite-bookmark entries for a browser tab page in two forms, a drop-down menu item and
''' a toolbar button, each parsed from a "title@url" text line. Both give the same submenu of open,
''' new tab, new window, homepage, copy, dashboard and remove actions. The constructor takes the
''' first non-empty line, splits it on "@", sets caption and tooltip, and starts a BackgroundWorker
''' that calls GetFavicon off the UI thread and sets its result as the image when done. Navigation
''' handlers write to the owning NewTab's browser Source. Removal and dashboard actions edit shared
''' AppSettings lists keyed by the same "title@url" form.
''' </summary>
Public Class FavoriteMenuItem
    Inherits ToolStripMenuItem

    ''' <summary>
    ''' Set in the constructor as the last and first "@"-separated pieces of the parsed line; mytext
    ''' ends up holding that single line rather than the whole argument.
    ''' </summary>
    Public myurl As String
    Public mytitle As String
    Public mytext As String
    ''' <summary>
    ''' Owning tab page; every navigation, removal and refresh handler goes through it, so it must
    ''' not be Nothing.
    ''' </summary>
    Public mypage As NewTab
    Public myimg As Image
    Public WithEvents gotourl As New ToolStripMenuItem("Open")
    Public WithEvents openinnewtab As New ToolStripMenuItem("Open in new tab")
    Public WithEvents openinnewwin As New ToolStripMenuItem("Open in new window")
    Public WithEvents setashome As New ToolStripMenuItem("Set as homepage")
    Public WithEvents copyadd As New ToolStripMenuItem("Copy link address")
    Public WithEvents addts As New ToolStripMenuItem("Add to dashboard")
    Public WithEvents removeme As New ToolStripMenuItem("Remove")
    ''' <summary>
    ''' Started once from the constructor; a BackgroundWorker throws if RunWorkerAsync is called
    ''' again while it is still busy.
    ''' </summary>
    Public WithEvents FaviconGetter As New System.ComponentModel.BackgroundWorker
    Sub New(ByVal text As String, ByVal page As NewTab)
        Font = New Font("segoe ui", 9)
        mytext = text
        Dim thereader As New System.IO.StringReader(mytext)
        Dim processing As Boolean = True
        Dim line As String
        Do While processing = True
            line = thereader.ReadLine
            If line Is Nothing Then Exit Do
            ' VB string equality treats Nothing and "" alike, so both tests reject only empty
            ' lines.
            If Not line = vbNullString Then
                If Not line = String.Empty Then
                    mytext = line
                    processing = False
                End If
            End If
        Loop

        ' Text with no "@" cannot be a bookmark, so the item is hidden but still built.
        If mytext.Contains("@") = False Then
            Visible = False
        End If

        Try
            Dim myvalues As Array
            myvalues = mytext.Split("@")
            mytitle = myvalues(0)
            myurl = myvalues(myvalues.Length - 1)
        Catch ex As Exception

        End Try
        Me.mypage = page
        ' The worker is started before Image is set below, and its completion handler later
        ' replaces whatever image is there, including the New Tab image.
        Me.FaviconGetter.RunWorkerAsync(myurl)
        Me.Width = 70
        Me.Height = 10
        Me.Text = Me.mytitle
        ' This tests the raw text argument, not the parsed line. The caption becomes "New Tab"
        ' while the tooltip and removal key use "MelvaTra".
        If text = "melvatra://newtab" Then
            Me.Image = My.Resources.MelvaTra
            Me.mytitle = "New Tab"
            Me.Text = mytitle
            Me.mytitle = "MelvaTra"

        Else
            ' The constructor has not assigned myimg at this point, so this has no icon until the
            ' worker finishes.
            Me.Image = Me.myimg
        End If
        ' Captions of 25 characters or more are cut to their first 25 characters plus "...", so a
        ' 30-character title shows as 28 characters.
        If Me.Text.Length >= 25 Then
            Me.Text = Me.Text.Substring(0, 25) + "..."
        End If
        Me.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTipText = Me.mytitle & vbNewLine & Me.myurl
        Me.DropDownItems.Add(Me.gotourl)
        Me.DropDownItems.Add(Me.openinnewtab)
        Me.DropDownItems.Add(Me.openinnewwin)
        Me.DropDownItems.Add(New ToolStripSeparator)
        Me.DropDownItems.Add(Me.setashome)
        Me.DropDownItems.Add(Me.copyadd)
        Me.DropDownItems.Add(Me.addts)
        Me.DropDownItems.Add(New ToolStripSeparator)
        Me.DropDownItems.Add(Me.removeme)
    End Sub

    Private Sub Favorite_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Try
            Me.mypage.browser.Source = New Uri(myurl)
        Catch ex1 As UriFormatException
            Me.mypage.browser.Source = New Uri("http://" & myurl)
        End Try
    End Sub

    Private Sub removeme_Click(ByVal sender As Object, ByVal e As EventArgs) Handles removeme.Click
        ' The key is rebuilt from the parsed fields, so it matches only an entry stored with
        ' exactly one "@". For the New Tab item the title used is "MelvaTra".
        AppSettings.Favorites.Remove(String.Format("{0}@{1}", Me.mytitle, Me.myurl))
        AppSettings.Save()
        ' Every tab of the parent window rebuilds its favorites. The cast requires each tab's
        ' AttachedControl to be a NewTab, otherwise it throws InvalidCastException.
        Dim parentwindow As MainForm = Me.mypage.mytab.ParentForm
        For Each Tab As Tab In parentwindow.TabControl1.Tabs
            CType(Tab.AttachedControl, NewTab).RefreshFavs(True)
        Next
    End Sub

    Private Sub gotourl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gotourl.Click
        Try
            mypage.browser.Source = New Uri(myurl)
        Catch ex1 As UriFormatException
            mypage.browser.Source = New Uri("http://" & myurl)
        End Try
    End Sub

    Private Sub openinnewtab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles openinnewtab.Click
        If Me.myurl.StartsWith("http") Or Me.myurl.StartsWith("file:///") Then
            Me.mypage.mytab.AddTab(Me.myurl, True)
        Else
            Me.mypage.mytab.AddTab("http://" & Me.myurl, True)
        End If
    End Sub

    Private Sub setashome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles setashome.Click
        AppSettings.HomePage = myurl
        AppSettings.Save()
        MainForm.NotifyUser("Your homepage is now : " & Me.myurl, My.Resources.home, Nothing, "", Nothing)
        Me.mypage.Refresh()
    End Sub

    Private Sub FaviconGetter_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles FaviconGetter.DoWork
        ' Runs on a worker thread. The argument is myurl as passed to RunWorkerAsync, and the
        ' bundled star image stands in when no network is available.
        If My.Computer.Network.IsAvailable Then
            e.Result = GetFavicon(e.Argument)
        Else
            e.Result = My.Resources.NewStarYellow
        End If
    End Sub

    Private Sub FaviconGetter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles FaviconGetter.RunWorkerCompleted
        ' Runs after DoWork finishes. Reading e.Result rethrows any exception that DoWork raised.
        Me.Image = e.Result
    End Sub

    Private Sub openinnewwin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles openinnewwin.Click
        ' Unlike the tab handlers, this passes the raw URL with no scheme added.
        Dim popup As New Popup(Me.myurl, True)
        popup.Show()
        popup.BringToFront()
    End Sub

    Private Sub copyadd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles copyadd.Click
        ' Clipboard.SetText rejects a Nothing or empty string, so a favorite with no URL text
        ' raises here.
        Clipboard.SetText(Me.myurl)
    End Sub

    Sub OpenTS()
        ABWindows.Open(ABWindows.ABWindow.DashboardManager, False)
    End Sub

    Private Sub addts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addts.Click
        ' The dashboard key uses the same "title@url" form as favorites. The snapshot file is
        ' named after the title.
        Dim themti As String = mytitle
        Dim thesite As String = myurl
        ' The entry is added to TopSites before the page loads. If the Uri, the load or the PNG
        ' write throws, the catch swallows it and the entry stays in the list with no image.
        ' AppSettings.Save is not called here.
        Try
            If AppSettings.TopSites.Contains(themti & "@" & thesite) = False Then
                AppSettings.TopSites.Add(themti & "@" & thesite.ToString)
                Dim newcore As Awesomium.Core.WebView = Awesomium.Core.WebCore.CreateWebView(1000, 700)
                newcore.Source = New Uri(thesite)
                ' Blocks the click handler until the offscreen 1000x700 view stops loading.
                ' DoEvents keeps the UI pumping, and the 10 ms sleep limits polling.
                Do Until newcore.IsLoading = False
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(10)
                Loop
                Dim thesurface As Awesomium.Core.BitmapSurface = newcore.Surface
                ' The path is Application.StartupPath\newtab\topsites\<title>.png, so two sites
                ' with the same title share one file.
                thesurface.SaveToPNG(Application.StartupPath & "\newtab\topsites\" & themti & ".png")
                MainForm.NotifyUser(themti & " was added to your dashboard successfully!", My.Resources.dashboard, Nothing, "", Nothing)
            Else
                MainForm.NotifyUser("This top site already exists!", My.Resources.dashboard, Nothing, "", Nothing)
            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "Dispose"

    Private Sub Favorite_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' Each Dispose runs even if an earlier one fails, for example when myimg is Nothing.
        On Error Resume Next
        openinnewtab.Dispose()
        Me.gotourl.Dispose()
        Me.openinnewwin.Dispose()
        Me.removeme.Dispose()
        Me.setashome.Dispose()
        Me.copyadd.Dispose()
        Me.addts.Dispose()
        Me.myimg.Dispose()
        Me.FaviconGetter.Dispose()
    End Sub

#End Region

End Class
''' <summary>
''' Toolbar-button form of the same bookmark. It parses the same way and has identical handlers, but
''' shows its actions through its own ContextMenuStrip and sizes itself to its caption.
''' </summary>
Public Class Favorite
    Inherits ExButton

    Public myurl As String
    Public mytitle As String
    Public mytext As String
    Public mypage As NewTab
    Public myimg As Image

    Sub New(ByVal text As String, ByVal page As NewTab)
        Font = New Font("segoe ui", 9)
        mytext = text
        Dim thereader As New System.IO.StringReader(mytext)
        Dim processing As Boolean = True
        Dim line As String
        Do While processing = True
            line = thereader.ReadLine
            If line Is Nothing Then Exit Do
            If Not line = vbNullString Then
                If Not line = String.Empty Then
                    mytext = line
                    processing = False
                End If
            End If
        Loop

        If mytext.Contains("@") = False Then
            Visible = False
        End If

        Try
            Dim myvalues As Array
            myvalues = mytext.Split("@")
            mytitle = myvalues(0)
            myurl = myvalues(myvalues.Length - 1)
        Catch ex As Exception

        End Try
        Me.mypage = page
        Me.FaviconGetter.RunWorkerAsync(myurl)
        ' Height is set before the width calculation below, which adds Height to leave room for
        ' the image.
        Me.Height = 26
        Margin = New Padding(0)
        Me.Text = Me.mytitle
        If text = "MelvaTra://NewTab" Then
            Me.Image = My.Resources.MelvaTra
            Me.mytitle = "New Tab"
            Me.Text = mytitle
            Me.mytitle = "MelvaTra"

        Else
            Me.Image = Me.myimg
        End If
        If Me.Text.Length >= 25 Then
            Me.Text = Me.Text.Substring(0, 25) + "..."
        End If
        ' Width is the measured caption width plus Height plus 10. An 80-pixel caption at height
        ' 26 gives 116.
        Using g = CreateGraphics()
            Width = g.MeasureString(Text, Font).Width + Height + 10
        End Using
        Me.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        TextCentered = False
        cmstrip.Items.Add(Me.gotourl)
        cmstrip.Items.Add(Me.openinnewtab)
        cmstrip.Items.Add(Me.openinnewwin)
        cmstrip.Items.Add(New ToolStripSeparator)
        cmstrip.Items.Add(Me.setashome)
        cmstrip.Items.Add(Me.copyadd)
        cmstrip.Items.Add(Me.addts)
        cmstrip.Items.Add(New ToolStripSeparator)
        cmstrip.Items.Add(Me.removeme)
        ' The separators added here are not kept in fields, so the Disposed handler does not
        ' dispose them individually.
        cmstrip.Renderer = New ABRenderer
        Me.ContextMenuStrip = cmstrip
        ' Normal fill and border all use the tab colour, so the button blends into the strip.
        ' Hover and press change only the fill, offset by +20 and -20, while their borders stay
        ' transparent.
        NormalColor1 = AppSettings.TabColor
        NormalColor2 = AppSettings.TabColor
        NormalBorder = AppSettings.TabColor
        HoverBorder = Color.Transparent
        MouseDownBorder = Color.Transparent
        HoverColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, 20)
        HoverColor2 = HoverColor1
        MouseDownColor1 = ColorFromRGBOffsetUp(AppSettings.TabColor, -20)
        MouseDownColor2 = MouseDownColor1
    End Sub

    Private Sub Favorite_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Try
            Me.mypage.browser.Source = New Uri(myurl)
        Catch ex1 As UriFormatException
            Me.mypage.browser.Source = New Uri("http://" & myurl)
        End Try
    End Sub

    ''' <summary>
    ''' Field initializers run before the constructor body regardless of where they are declared, so
    ''' cmstrip, the menu items and FaviconGetter already exist when New uses them.
    ''' </summary>
    Public cmstrip As New ContextMenuStrip
    Public WithEvents gotourl As New ToolStripMenuItem("Open")
    Public WithEvents openinnewtab As New ToolStripMenuItem("Open in new tab")
    Public WithEvents openinnewwin As New ToolStripMenuItem("Open in new window")
    Public WithEvents setashome As New ToolStripMenuItem("Set as homepage")
    Public WithEvents copyadd As New ToolStripMenuItem("Copy link address")
    Public WithEvents addts As New ToolStripMenuItem("Add to dashboard")
    Public WithEvents removeme As New ToolStripMenuItem("Remove")

    Private Sub removeme_Click(ByVal sender As Object, ByVal e As EventArgs) Handles removeme.Click
        ' As in the menu-item form, this matches only single-"@" entries, and every parent tab
        ' must host a NewTab.
        AppSettings.Favorites.Remove(String.Format("{0}@{1}", Me.mytitle, Me.myurl))
        AppSettings.Save()
        Dim parentwindow As MainForm = Me.mypage.mytab.ParentForm
        For Each Tab As Tab In parentwindow.TabControl1.Tabs
            CType(Tab.AttachedControl, NewTab).RefreshFavs(True)
        Next
    End Sub

    Private Sub gotourl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gotourl.Click
        Try
            mypage.browser.Source = New Uri(myurl)
        Catch ex1 As UriFormatException
            mypage.browser.Source = New Uri("http://" & myurl)
        End Try
    End Sub

    Private Sub openinnewtab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles openinnewtab.Click
        If Me.myurl.StartsWith("http") Or Me.myurl.StartsWith("file:///") Then
            Me.mypage.mytab.AddTab(Me.myurl, True)
        Else
            Me.mypage.mytab.AddTab("http://" & Me.myurl, True)
        End If
    End Sub

    Private Sub setashome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles setashome.Click
        AppSettings.HomePage = myurl
        AppSettings.Save()
        MainForm.NotifyUser("Your homepage is now : " & Me.myurl, My.Resources.home, Nothing, "", Nothing)
        Me.mypage.Refresh()
    End Sub

    Public WithEvents FaviconGetter As New System.ComponentModel.BackgroundWorker
    Private Sub FaviconGetter_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles FaviconGetter.DoWork
        If My.Computer.Network.IsAvailable Then
            e.Result = GetFavicon(e.Argument)
        Else
            e.Result = My.Resources.NewStarYellow
        End If
    End Sub

    Private Sub FaviconGetter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles FaviconGetter.RunWorkerCompleted
        Me.Image = e.Result
    End Sub

    Private Sub openinnewwin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles openinnewwin.Click
        Dim popup As New Popup(Me.myurl, True)
        popup.Show()
        popup.BringToFront()
    End Sub

    Private Sub copyadd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles copyadd.Click
        Clipboard.SetText(Me.myurl)
    End Sub

    Sub OpenTS()
        ABWindows.Open(ABWindows.ABWindow.DashboardManager, False)
    End Sub

    Private Sub addts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addts.Click
        Dim themti As String = mytitle
        Dim thesite As String = myurl
        Try
            If AppSettings.TopSites.Contains(themti & "@" & thesite) = False Then
                AppSettings.TopSites.Add(themti & "@" & thesite.ToString)
                Dim newcore As Awesomium.Core.WebView = Awesomium.Core.WebCore.CreateWebView(1000, 700)
                ' Only absolute URLs load here. A schemeless favorite throws, and the catch leaves
                ' the already-added TopSites entry in place.
                newcore.Source = New Uri(thesite)
                Do Until newcore.IsLoading = False
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(10)
                Loop
                Dim thesurface As Awesomium.Core.BitmapSurface = newcore.Surface
                thesurface.SaveToPNG(Application.StartupPath & "\newtab\topsites\" & themti & ".png")
                MainForm.NotifyUser(themti & " was added to your dashboard successfully!", My.Resources.dashboard, Nothing, "", Nothing)
            Else
                MainForm.NotifyUser("This top site already exists!", My.Resources.dashboard, Nothing, "", Nothing)
            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "Dispose"

    Private Sub Favorite_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        On Error Resume Next
        ' Detaches the WithEvents handlers before disposing, so no menu click or worker completion
        ' reaches this disposed button.
        RemoveHandler openinnewtab.Click, AddressOf openinnewtab_Click
        RemoveHandler gotourl.Click, AddressOf gotourl_Click
        RemoveHandler openinnewwin.Click, AddressOf openinnewwin_Click
        RemoveHandler removeme.Click, AddressOf removeme_Click
        RemoveHandler setashome.Click, AddressOf setashome_Click
        RemoveHandler copyadd.Click, AddressOf copyadd_Click
        RemoveHandler addts.Click, AddressOf addts_Click
        RemoveHandler FaviconGetter.DoWork, AddressOf FaviconGetter_DoWork
        RemoveHandler FaviconGetter.RunWorkerCompleted, AddressOf FaviconGetter_RunWorkerCompleted
        openinnewtab.Dispose()
        Me.gotourl.Dispose()
        Me.openinnewwin.Dispose()
        Me.removeme.Dispose()
        Me.setashome.Dispose()
        Me.copyadd.Dispose()
        Me.addts.Dispose()
        Me.myimg.Dispose()
        Me.FaviconGetter.Dispose()
        ' The context menu is disposed last, after the items it held.
        Me.cmstrip.Dispose()
    End Sub

#End Region

End Class
