' Manages the per-tab browser chrome: favorites, saved logins, extension buttons and the
' JavaScript objects exposed to pages. Favorites are kept in AppSettings.Favorites as "title@url"
' strings, and logins in AppSettings.Passwords as "host|user|pass" strings. Any change to either
' list is saved and then redrawn. AddFav redraws every open tab through RefreshFavs. SavePassword
' reloads the page and calls CheckPasswords, which fills the form from the stored entry.
' Extensions load on a BackgroundWorker: GetExtensions starts it, GetExtensions2 builds the list,
' and the completion handler lays out the panel from the shared extensioncount field.
Imports System.IO
Imports System.IO.Compression
Imports Awesomium.Core
Imports NCalc
Imports System.Security.Permissions
Imports System.Security

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

#Region "New Api Handlers"
#End Region


#Region "Favorite Picker"

    ''' <summary>
    ''' Adds every entry from a chosen file to the favorites and then redraws only this tab's
    ''' favorites bar.
    ''' </summary>
    Public Sub ImportFavorites()
        Dim mydialogue As New OpenFileDialog
        mydialogue.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        mydialogue.Filter = "MelvaTra Favorites File (*.abfavs)|*.abfavs"
        If mydialogue.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Dim myfavstoimport As String = File.ReadAllText(mydialogue.FileName)
            ' The file holds favorites joined by "|". Each piece, including an empty one, is added
            ' as a separate entry. Pieces are not checked against existing favorites.
            Dim myarray As Array = myfavstoimport.Split("|")


            ' Settings are saved after each item is added, not once at the end.
            For i = 0 To myarray.Length - 1

                AppSettings.Favorites.Add(myarray(i).ToString)
                AppSettings.Save()
            Next
            RefreshFavs()
        End If
        mydialogue.Dispose()
    End Sub

#End Region


#Region "Favorites"


    ''' <summary>
    ''' The star button toggles the favorite for the page currently shown in this tab.
    ''' </summary>
    Private Sub fav_Click() Handles fav.Click
        AddFav(browser.Source.ToString)
    End Sub

    ''' <summary>
    ''' Adds urlin as a favorite, or offers to remove it if the current page is already a favorite,
    ''' and then redraws every tab's favorites bar.
    ''' </summary>
    Sub AddFav(ByVal urlin As String)


        ' When the list is empty, the Else branch below stores the first favorite. It does not
        ' strip separators and does not change the star icon or notify the user.
        If AppSettings.Favorites.Count > 0 Then
            Dim isinyet = False
            For Each item In AppSettings.Favorites
                If item.Contains(browser.Source.ToString) Then
                    isinyet = True
                    Exit For
                End If
            Next
            If Not isinyet Then
                ' The tab's text is the default title. An empty result also comes back when the
                ' user cancels, and it is treated as an invalid title.
                Dim mytitle As String = InputBox("Enter title for: " & Environment.NewLine & urlin, "Favorite Title", mytabitem.Text)

                If mytitle <> "" Then
                    ' Every "|" and "@" is removed from the title, so splitting the entry on "@"
                    ' later separates the title from the URL. For example, "A@B|C" becomes
                    ' "ABC@url".
                    AppSettings.Favorites.Add(mytitle.Replace("|", "").Replace("@", "") & "@" & urlin)
                    fav.Image = My.Resources.NewStarYellow
                    MainForm.NotifyUser("A new favorite has been added!", My.Resources.NewStarYellow, Nothing, "", Nothing)
                Else
                    MainForm.NotifyUser("Could not add favorite: invalid title!", My.Resources.NewStarYellow, Nothing, "", Nothing)
                End If

            Else
                ' Only the "Yes, do it" button returns OK. Any other choice leaves the favorite in
                ' place.
                Dim result = MessageBox.ShowMessage("Favorites", "Would you like to remove this favorite?", My.Resources.NewStarYellow, ParentForm, "Yes, do it", True, False)


                If result = DialogResult.OK Then

                    ' Exit For right after Remove means the enumeration never advances over the
                    ' modified list, and only the first match is removed.
                    For Each item In AppSettings.Favorites
                        If item.Contains(browser.Source.ToString) Then
                            AppSettings.Favorites.Remove(item)
                            fav.Image = My.Resources.NewStar
                            Exit For
                        End If
                    Next
                End If
            End If

        Else

            Dim mytitle As String = InputBox("Enter title for: " & Environment.NewLine & urlin)

            If mytitle <> "" Then
                AppSettings.Favorites.Add(mytitle & "@" & urlin)
            End If

        End If
        ' Each tab's AttachedControl is cast to NewTab, so every tab in mytab must host a NewTab.
        For Each thistab In mytab.Tabs

            CType(thistab.AttachedControl, NewTab).RefreshFavs()

        Next
    End Sub

    ''' <summary>
    ''' Rebuilds both the favorites bar and the all-favorites menu from AppSettings.Favorites. It
    ''' then saves settings and moves the browser below or above the bar.
    ''' </summary>
    Public Sub RefreshFavs(Optional ByVal usefavicon As Boolean = True)
        ' Items are disposed from the end backwards, because disposing one takes it out of its
        ' collection and shifts the later indexes down.
        For i = AllFavContext.Items.Count - 1 To 0 Step -1
            AllFavContext.Items(i).Dispose()
        Next
        For i = favbar.Controls.Count - 1 To 0 Step -1
            favbar.Controls(i).Dispose()
        Next

        If AppSettings.Favorites.Count > 0 Then


            For i = 0 To AppSettings.Favorites.Count - 1
                Dim myarray As Array = AppSettings.Favorites(i).Split("@")
                Dim myfav As New Favorite(AppSettings.Favorites(i), Me)
                favbar.Controls.Add(myfav)
                Dim myitem = New FavoriteMenuItem(AppSettings.Favorites(i), Me)
                AllFavContext.Items.Add(myitem)
            Next
        End If

        ' An invisible, disabled control is always appended after the favorites, including when
        ' the list is empty.
        Dim tmp As New Control
        tmp.Text = ""
        tmp.Visible = False
        tmp.Enabled = False
        favbar.Controls.Add(tmp)


        AppSettings.Save()

        ' With no favorites, the bar's space goes to the browser. For a 600-pixel-high tab, that
        ' means top 31 and height 570, compared with top 57 and height 544 when favorites exist.
        If AppSettings.Favorites.Count < 1 Then

            browser.Location = New Point(0, 31)
            browser.Height = Me.Height - 30
        Else
            browser.Height = Me.Height - 56
            browser.Location = New Point(0, 57)
        End If


    End Sub



#End Region

#Region "Passwords"
    ''' <summary>
    ''' Asks for login details for the current host and stores them as the first entry. Duplicates
    ''' are replaced. The page is then reloaded so CheckPasswords can fill the form.
    ''' </summary>
    Public Sub SavePassword()

        ' Nothing happens unless the key indicator is showing. CheckPasswords makes it visible
        ' only when a stored entry contains the current host.
        If passwords.Visible = True Then
            Dim bolla As Boolean = False
            If AppSettings.Passwords.Count > 0 Then
                For Each item In AppSettings.Passwords
                    If item.Contains(browser.Source.Host.ToString) Then
                        bolla = True
                        Exit For
                    End If
                Next
                If bolla Then
                    Dim result = MessageBox.ShowMessage("Password Manager", "Do you want to change your login info for " & browser.Source.Host.ToString & "?", My.Resources.key, ParentForm, "Set password", True, False)
                    If Not result = Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                End If
            End If

            ' The dialog opens pre-filled with the first stored entry whose text contains the
            ' host. If there is none, both fields are blank.
            Dim uinput As New PasswordInput
            Dim uname As String = ""
            Dim pword As String = ""
            For i = 0 To AppSettings.Passwords.Count - 1
                If AppSettings.Passwords(i).Contains(browser.Source.Host.ToString) Then
                    ' Field 1 is the user name and field 2 is the password. This relies on the
                    ' "host|user|pass" layout written below.
                    uname = AppSettings.Passwords(i).Split("|")(1)
                    pword = AppSettings.Passwords(i).Split("|")(2)
                    Exit For
                End If
            Next
            uinput.uname.Text = uname
            uinput.pword.Text = pword
            If uinput.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' Both fields must be non-empty to save without asking. Otherwise the user must
                ' confirm saving a blank value.
                If Not uinput.Password = "" And Not uinput.UserName = "" Then


                    ' This walks backwards, because RemoveAt shifts later entries down and a
                    ' forward loop would skip the one after each removal.
                    For i = AppSettings.Passwords.Count - 1 To 0 Step -1
                        If AppSettings.Passwords(i).Contains(browser.Source.Host) Then
                            AppSettings.Passwords.RemoveAt(i)
                        End If
                    Next

                    ' Inserting at index 0 puts the new entry first. The lookups here and in
                    ' CheckPasswords stop at the first match.
                    AppSettings.Passwords.Insert(0, (browser.Source.Host.ToString & "|" & uinput.UserName & "|" & uinput.Password))
                    AppSettings.Save()
                    MainForm.NotifyUser("Password Saved! If the login info does not show, try reloading!", My.Resources.key, Nothing, "", Nothing)
                    ' Assigning a new Uri for the same address reloads the page, and
                    ' CheckPasswords then fills the fresh form.
                    browser.Source = New Uri(browser.Source.ToString)
                    CheckPasswords()
                Else
                    ' This branch stores the entry the same way as above, after the user confirms
                    ' the blank user name or password.
                    Dim tmpresult = MessageBox.ShowMessage("Password Manager", "Do you want to save a blank username or password (Will not affect the webpage on load)?", My.Resources.key, ParentForm, "Sure", True, False)
                    If tmpresult = DialogResult.OK Then


                        For i = AppSettings.Passwords.Count - 1 To 0 Step -1
                            If AppSettings.Passwords(i).Contains(browser.Source.Host) Then
                                AppSettings.Passwords.RemoveAt(i)
                            End If
                        Next

                        AppSettings.Passwords.Insert(0, (browser.Source.Host.ToString & "|" & uinput.UserName & "|" & uinput.Password))
                        AppSettings.Save()
                        MainForm.NotifyUser("Password Saved! If the login info does not show, try reloading!", My.Resources.key, Nothing, "", Nothing)
                        browser.Source = New Uri(browser.Source.ToString)
                        CheckPasswords()
                    End If
                End If
            End If
            uinput.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Shows the key indicator when a saved login exists for the host and injects a script that
    ''' fills the login form. Otherwise it injects a script that calls melvatra.savePassword() when
    ''' the page has a password field. Any exception is swallowed.
    ''' </summary>
    Public Sub CheckPasswords()
        Try
            passwords.Visible = False
            Dim thisurl As String = Nothing

            ' This script finds the first input whose type is "password" and calls the bound
            ' melvatra.savePassword when one exists. It returns 'false' when there are no inputs
            ' or no password field.
            Dim mytext As String = _
                "function getPassword(){var eles=document.getElementsByTagName('input');var hasit=false;if (eles.length != 0){for (i=0; i < eles.length;i++){if (eles[i].getAttribute('type') == 'password'){hasit=true;break;}}if (hasit){melvatra.savePassword();}else{return 'false';}}else{return 'false';}} getPassword();"
            Dim hasit As Boolean = False
            For Each item In AppSettings.Passwords
                ' A page with an empty host, such as a local or blank page, never matches a saved
                ' entry.
                If item.Contains(browser.Source.Host.ToString) And Not browser.Source.Host = "" Then


                    passwords.Visible = True
                    thisurl = item
                    hasit = True
                    Exit For
                End If
            Next
            If hasit = False Then


                browser.ExecuteJavascript(mytext)
            End If
            ' Backslashes are escaped before quotes so that the backslash added for a quote is not
            ' doubled. For example, O'Ne\il becomes O\'Ne\\il inside the single-quoted JavaScript
            ' string.
            Dim mypword As String = thisurl.Split("|")(2).Replace("\", "\\").Replace("'", "\'")
            Dim mynme As String = thisurl.Split("|")(1).Replace("\", "\\").Replace("'", "\'")
            ' The password is written to the first password input's value attribute. The user name
            ' goes into the first text input of that field's form or, if the form has none, into
            ' its first email input.
            browser.ExecuteJavascript( _
                "function enterPassword(){var eles=document.getElementsByTagName('input');var hasit=false;var ele;if (eles.length != 0){for (i=0; i < eles.length;i++){if (eles[i].getAttribute('type') == 'password'){hasit=true;ele=eles[i];break;}}} if (hasit){ele.setAttribute('value','" & _
                mypword & _
                "');if (ele.form.querySelectorAll('input[type=text]').length < 1) {ele.form.querySelectorAll('input[type=email]')[0].value='" & mynme & "';}else{ele.form.querySelectorAll('input[type=text]')[0].value='" & mynme & "';} }} enterPassword();")
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Extensions"

    ''' <summary>
    ''' The tab is passed as the worker argument, so GetExtensions2 runs in DoWork and its list
    ''' reaches the completion handler as e.Result.
    ''' </summary>
    Public Sub GetExtensions()

        Me.ExtensionGrabber.RunWorkerAsync(Me)

    End Sub
    ''' <summary>
    ''' Builds one Extension per subfolder of the extensions directory. It leaves out hidden ones
    ''' and sets nt.extensioncount to the number that need a toolbar button.
    ''' </summary>
    Public Function GetExtensions2(ByVal nt As NewTab) As List(Of Extension)
        Dim mylist As New List(Of Extension)
        ' When the folder is missing, it is created and an empty list is returned. extensioncount
        ' is left as it was.
        If Not Directory.Exists(AppSettings.AddonBasePath & "\extensions") Then
            Directory.CreateDirectory(AppSettings.AddonBasePath & "\extensions")

            Return mylist
        End If
        Dim extensionfolders() = Directory.GetDirectories(AppSettings.AddonBasePath & "\extensions")
        ' The count starts at the folder total and drops by one for each hidden extension and each
        ' user script. For example, 3 folders with one hidden and one user script give 1.
        nt.extensioncount = extensionfolders.Length
        If extensionfolders.Length > 0 Then
            For i = 0 To extensionfolders.Length - 1

                Dim thisfolder = extensionfolders(i)
                thisfolder = IO.Path.GetFileName(thisfolder)
                Dim tmp As New Extension(thisfolder, nt)
                ' User scripts stay in the list but get no panel button. Hidden extensions are
                ' disposed and not returned.
                If Not tmp.IsHidden Then
                    If tmp.ExtensionType = Extension.ExtType.UserScript Then
                        nt.extensioncount -= 1
                    End If
                    mylist.Add(tmp)
                    nt.ToolTip1.SetToolTip(tmp, tmp.mypath & vbCrLf & tmp.myinfo)
                Else
                    nt.extensioncount -= 1
                    tmp.Dispose()
                End If


            Next
        End If
        Return mylist
    End Function

    Private Sub ExtensionGrabber_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ExtensionGrabber.DoWork
        e.Result = GetExtensions2(e.Argument)
    End Sub

    ''' <summary>
    ''' Swaps the old extension controls for the new list, then sizes the extension panel and the
    ''' URL bar so they share the top row.
    ''' </summary>
    Private Sub ExtensionGrabber_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ExtensionGrabber.RunWorkerCompleted
        ' The previous extensions are disposed in reverse order, because disposing removes each
        ' one from the panel.
        For i = ExtensionsList.Count - 1 To 0 Step -1
            ExtensionsList(i).Dispose()
        Next
        ExtensionsPanel.Controls.Remove(ExtensionLauncher)
        ExtensionsList = e.Result
        ' With no button extensions, the panel is 30 pixels wide and holds only the launcher. The
        ' launcher is re-added only on this path.
        If extensioncount < 1 Then
            ExtensionsPanel.Width = 30
            urlbarpanel.Anchor = AnchorStyles.None
            ' The anchor is cleared while resizing, so the new width is set directly and the
            ' anchors are then restored. With a tab width of 1000 and a panel width of 30, the URL
            ' bar is 816 wide.
            urlbarpanel.Size = New Size(Me.Width - 154 - ExtensionsPanel.Width, urlbarpanel.Height)
            urlbarpanel.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            ExtensionsPanel.Controls.Add(ExtensionLauncher)
            ExtensionsPanel.Location = New Point(Me.ClientSize.Width - ExtensionsPanel.Width, 1)
            ExtensionsPanel.BringToFront()
            AppSettings.ExtensionErrorsYet = True
            Me.Invalidate()
            UpdateColors()
            Exit Sub
        End If
        ' Only non-user-script extensions get a button, which matches how extensioncount was
        ' reduced.
        For Each ext In CType(e.Result, List(Of Extension))
            If ext.ExtensionType <> Extension.ExtType.UserScript Then

                ExtensionsPanel.Controls.Add(ext)
                ext.Margin = New Padding(0, 0, 0, 0)
            End If
        Next
        ' Each button gets 30 pixels. For example, two button extensions make a 60-pixel panel
        ' that is right-aligned at the tab's client edge.
        ExtensionsPanel.Width = extensioncount * 30
        urlbarpanel.Anchor = AnchorStyles.None
        urlbarpanel.Size = New Size(Me.Width - 154 - ExtensionsPanel.Width, urlbarpanel.Height)
        urlbarpanel.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        ExtensionsPanel.Location = New Point(Me.ClientSize.Width - ExtensionsPanel.Width, 1)
        ExtensionsPanel.BringToFront()
        AppSettings.ExtensionErrorsYet = True
        UpdateColors()
        TakeOutTheTrash()
    End Sub

    ''' <summary>
    ''' Creates the melvatra JavaScript objects and binds their methods to the handlers, once per
    ''' tab. It does nothing when extension APIs are turned off in settings.
    ''' </summary>
    Public Sub InitializeExtension()

        If Not AppSettings.UseExtensionAPIs Then
            Exit Sub
        End If
        ' Pending window messages are processed before the objects are created.
        Application.DoEvents()
        Try
            ' Once binding succeeds, MainAPIsInit makes later calls skip all of this. Each object
            ' is created only if its field is still Nothing, so a retry after a failure reuses the
            ' objects already made.
            If Not MainAPIsInit Then
                If mainapi1 Is Nothing Then
                    mainapi1 = browser.CreateGlobalJavascriptObject("melvatra")
                End If
                If histapi1 Is Nothing Then
                    histapi1 = browser.CreateGlobalJavascriptObject("melvatra.history")
                End If
                If favapi1 Is Nothing Then
                    favapi1 = browser.CreateGlobalJavascriptObject("melvatra.favorites")
                End If
                If devapi1 Is Nothing Then
                    devapi1 = browser.CreateGlobalJavascriptObject("melvatra.developer")
                End If
                If topsiteapi1 Is Nothing Then
                    topsiteapi1 = browser.CreateGlobalJavascriptObject("melvatra.topSites")
                End If
                If extensionapi1 Is Nothing Then
                    extensionapi1 = browser.CreateGlobalJavascriptObject("melvatra.extensions")
                End If
                If windowapi1 Is Nothing Then
                    windowapi1 = browser.CreateGlobalJavascriptObject("melvatra.windows")
                End If
                If notiapi1 Is Nothing Then
                    notiapi1 = browser.CreateGlobalJavascriptObject("melvatra.notifications")
                End If
                ' The Boolean argument marks the methods whose handler returns a value to the
                ' calling script. For example, getCurrentURL does, while navigateTo does not.
                mainapi1.Bind("doNothing", False, mainhandler)
                mainapi1.Bind("getallURLs", True, mainhandler)
                mainapi1.Bind("getCurrentURL", True, mainhandler)
                mainapi1.Bind("getApplicationPath", True, mainhandler)
                mainapi1.Bind("getCurrentTitle", True, mainhandler)
                mainapi1.Bind("navigateTo", False, mainhandler)
                mainapi1.Bind("checkUpdates", False, mainhandler)
                mainapi1.Bind("savePassword", False, mainhandler)
                mainapi1.Bind("addTab", False, mainhandler)
                mainapi1.Bind("addorfindTab", False, mainhandler)
                mainapi1.Bind("removeAllTabs", False, mainhandler)
                mainapi1.Bind("removeFirstTab", False, mainhandler)
                mainapi1.Bind("unblockSite", False, mainhandler)
                mainapi1.Bind("goback", False, mainhandler)
                mainapi1.Bind("clearCookies", False, mainhandler)
                mainapi1.Bind("clearCache", False, mainhandler)
                mainapi1.Bind("removeDuplicateTabs", False, mainhandler)
                mainapi1.Bind("deleteFile", False, mainhandler)
                mainapi1.Bind("copyFile", False, mainhandler)
                mainapi1.Bind("moveFile", False, mainhandler)
                mainapi1.Bind("pasteFile", False, mainhandler)
                mainapi1.Bind("newFolder", False, mainhandler)
                ' The history, favorites, developer, top sites, extensions, windows and
                ' notifications objects each route their methods to their own handler.
                histapi1.Bind("clear", False, histhandler)
                histapi1.Bind("removebyurl", False, histhandler)
                histapi1.Bind("getall", True, histhandler)

                favapi1.Bind("add", False, favhandler)
                favapi1.Bind("removebyurl", False, favhandler)
                favapi1.Bind("clear", False, favhandler)
                favapi1.Bind("export", False, favhandler)
                favapi1.Bind("import", False, favhandler)
                favapi1.Bind("getall", True, favhandler)


                devapi1.Bind("injectJS", False, devhandler)
                devapi1.Bind("injectJSEx", False, devhandler)
                devapi1.Bind("injectJSwithResult", True, devhandler)
                devapi1.Bind("getLinks", True, devhandler)
                devapi1.Bind("getImages", True, devhandler)
                devapi1.Bind("getCookies", True, devhandler)
                devapi1.Bind("savePage", False, devhandler)
                devapi1.Bind("saveHTML", True, devhandler)
                devapi1.Bind("loadHTML", True, devhandler)
                devapi1.Bind("getAllLinkElements", True, devhandler)
                devapi1.Bind("createRSS", False, devhandler)
                devapi1.Bind("createUserscript", False, devhandler)
                devapi1.Bind("setLinks", False, devhandler)




                topsiteapi1.Bind("add", False, tshandler)
                topsiteapi1.Bind("getall", True, tshandler)
                topsiteapi1.Bind("remove", False, tshandler)


                extensionapi1.Bind("show", False, extensionhandler)
                extensionapi1.Bind("disable", False, extensionhandler)
                extensionapi1.Bind("enable", False, extensionhandler)
                extensionapi1.Bind("getall", True, extensionhandler)
                extensionapi1.Bind("setStorage", False, extensionhandler)
                extensionapi1.Bind("getStorage", True, extensionhandler)
                extensionapi1.Bind("setBrowserStorage", False, extensionhandler)
                extensionapi1.Bind("getBrowserStorage", True, extensionhandler)


                windowapi1.Bind("showWindow", False, windowhandler)

                notiapi1.Bind("showMessage", False, notihandler)
                notiapi1.Bind("showMessageFunction", False, notihandler)
                notiapi1.Bind("showMessageFunctionEx", False, notihandler)


            End If
        Catch ex As Exception
            ' The flag stays False after a failure, so the next call tries the creation and
            ' binding again.
            MainAPIsInit = False
            Console.AddMessageToConsole("Extension APIs failed to initialize!")
            Exit Sub
        End Try
        MainAPIsInit = True


    End Sub

#End Region
End Class
