' Runs the browser's settings window, which copies values between its controls and the shared
' AppSettings store. Opening the form runs LoadSettings, and closing it runs SaveSettings, which
' persists the values and refreshes the main window. Two fields change what closing does: rs makes
' FormClosed call Program.Restart, and myreset makes FormClosing skip SaveSettings. The
' data-clearing and full-reset buttons set these flags before closing, so their changes take
' effect after a restart. Other buttons only open the main window's tabs or other auxiliary
' windows and leave the stored settings alone.
Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Imports System.IO

Public Class Settings
    ''' <summary>
    ''' Set only by the full-reset button, so closing after a reset does not write the form's stale
    ''' control values back over the freshly cleared settings.
    ''' </summary>
    Public myreset As Boolean = False
    ''' <summary>
    ''' When True, FormClosed restarts the program. The data-clear button, the full-reset button and
    ''' either link label set it.
    ''' </summary>
    Dim rs As Boolean = False

    ''' <summary>
    ''' Shows the main window again after settings close. The restart sits inside the same Try, so
    ''' it runs only if the main-window calls do not throw first.
    ''' </summary>
    Private Sub Settings_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Application.OpenForms("MainForm").Show()
            Application.OpenForms("MainForm").BringToFront()
            If rs = True Then
                Program.Restart()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs before FormClosed, so the settings are saved before any restart that rs requests.
    ''' </summary>
    Private Sub SettingsForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If myreset = False Then
            SaveSettings()
        End If
    End Sub

    ''' <summary>
    ''' Clearing TransparencyKey means no colour of the form is drawn as see-through. The header
    ''' icon is tinted by passing a colour and the cog image to Functions.SetPixels.
    ''' </summary>
    Private Sub SettingsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.TransparencyKey = Nothing
        LoadSettings()
        Label1.Image = Functions.SetPixels(Color.DodgerBlue, My.Resources.cog)

    End Sub
    ''' <summary>
    ''' Fills the controls from AppSettings. SaveSettings reads the same controls back, so every
    ''' control loaded here must also be written there.
    ''' </summary>
    Public Sub LoadSettings()
        CheckBox5.Checked = AppSettings.UseThemeBackgroundImage
        CheckBox1.Checked = AppSettings.UseLoginPassword
        CheckBox2.Checked = AppSettings.HistoryOn
        CheckBox3.Checked = AppSettings.PasswordsOn
        CheckBox4.Checked = AppSettings.ClearCache
        CheckBox13.Checked = AppSettings.UseSuggestions
        CheckBox14.Checked = AppSettings.DoNotTrack
        CheckBox15.Checked = AppSettings.AskForDownload
        CheckBox17.Checked = AppSettings.UseExtensionAPIs
        CheckBox19.Checked = AppSettings.GetWOTRatings
        downloadpath.Text = AppSettings.DownloadsPath
        masterpassword.Text = AppSettings.LoginPassword

        ' A stored engine name that matches no case leaves every engine button unchecked.
        ' SaveSettings then matches no branch, so the old value is kept unchanged.
        Select Case AppSettings.SearchEngine
            Case "Google"
                RadioButton1.Checked = True
            Case "Yahoo"
                RadioButton2.Checked = True
            Case "Bing"
                RadioButton3.Checked = True
            Case "Google Images"
                RadioButton4.Checked = True
            Case "Youtube"
                RadioButton5.Checked = True
            Case "Wikipedia"
                RadioButton6.Checked = True
        End Select
        If AppSettings.RestoreSession = True Then
            RadioButton10.Checked = True
        Else
            RadioButton9.Checked = True
        End If
        Select Case AppSettings.HomePage
            Case "file:///" & Application.StartupPath & "\newtab\newtab.html"
                RadioButton12.Checked = True
            Case "https://www.google.com/"
                RadioButton11.Checked = True
            Case Else
                RadioButton8.Checked = True
                homepage.Text = AppSettings.HomePage
        End Select
        homepage.Text = AppSettings.HomePage
        ' If the theme's image.jpg cannot be loaded, the theme falls back to "default" and a
        ' built-in picture is shown. Label8 below then names the fallback theme.
        Try
            PictureBox1.Image = Functions.ImageFromFile(AppSettings.AddonBasePath & "\themes\" & AppSettings.ThemePath & "\image.jpg")
        Catch ex As Exception
            AppSettings.ThemePath = "default"
            PictureBox1.Image = My.Resources.melvatrabg
        End Try
        Label8.Text = "Currently you are using the " & AppSettings.ThemePath & " theme."
        emailaddress.Text = AppSettings.EmailAddress
        emailpassword.Text = AppSettings.EmailPassword
        RichTextBox1.Text = AppSettings.UserAgent

    End Sub
    ''' <summary>
    ''' The custom home-page text box is shown only while the custom option is selected.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        homepage.Visible = RadioButton8.Checked
    End Sub

    ''' <summary>
    ''' Opens the favorites page in a new tab of each open form named MainForm.
    ''' </summary>
    Private Sub abfav_Click(sender As System.Object, e As System.EventArgs) Handles fav.Click
        For Each frm As Form In Application.OpenForms
            If frm.Name = "MainForm" Then
                CType(frm, MainForm).TabControl1.AddTab("file:///" & Application.StartupPath & "\newtab\favorites.html", True)
            End If
        Next

    End Sub

    Private Sub abhistory_Click(sender As System.Object, e As System.EventArgs) Handles history.Click
        For Each frm As Form In Application.OpenForms
            If frm.Name = "MainForm" Then
                CType(frm, MainForm).TabControl1.AddTab("file:///" & Application.StartupPath & "\newtab\History.html", True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A new Downloads form is created only to read its Name. If a window with that name is already
    ''' open, that window is raised and the new instance is never shown. The Count &gt; 1 test
    ''' accounts for this settings form itself being open.
    ''' </summary>
    Private Sub abdownloads_Click(sender As System.Object, e As System.EventArgs) Handles downloads.Click
        Dim downloadform As New Downloads()
        If Application.OpenForms.Count > 1 Then
            For Each frm As Form In Application.OpenForms
                If frm.Name = downloadform.Name Then
                    frm.Show()
                    frm.BringToFront()
                    Exit Sub
                End If
            Next
        End If
        downloadform.Show()
        downloadform.BringToFront()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles dataclear.Click
        ' With On Error Resume Next, a failing step, such as deleting a folder that is absent, is
        ' skipped and the remaining selected clears still run.
        On Error Resume Next
        If clearcache.Checked = True Then
            WebCore.Sessions(AppSettings.AddonBasePath & "\data").ClearCache()
        End If
        If clearcook.Checked = True Then
            WebCore.Sessions(AppSettings.AddonBasePath & "\data").ClearCookies()
        End If
        If clearhist.Checked = True Then
            AppSettings.History.Clear()
        End If
        If clearfavs.Checked = True Then
            AppSettings.Favorites.Clear()
        End If
        If clearpass.Checked = True Then
            AppSettings.Passwords.Clear()
        End If
        ' Resets the theme to "default" before deleting the themes folder, so the setting never
        ' points at a theme that no longer exists.
        If cleartheme.Checked = True Then
            AppSettings.ThemePath = "default"
            Directory.Delete(AppSettings.AddonBasePath & "\themes", True)
        End If
        If cleardload.Checked = True Then
            WebCore.Downloads.ClearNonActive()
            AppSettings.Downloads.Clear()
        End If
        If clearfavicon.Checked = True Then
            Directory.Delete(Application.StartupPath & "\favicons", True)
        End If
        MainForm.NotifyUser("Data clearing finished!", My.Resources.trash, Nothing, "", Nothing)
        ' Saves the open tabs before the restart that rs triggers on close. Closing also runs
        ' SaveSettings, because myreset stays False here.
        MainForm.GetMainformHook().TabControl1.SaveSession()
        rs = True
        Me.Close()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ABWindows.Open(ABWindows.ABWindow.Themes, False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Full reset. It clears the web session and the stored lists, turns off session restore and
    ''' saves at once. It then sets myreset so FormClosing does not reapply the form's old values,
    ''' such as the restore-session choice.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        MainForm.NotifyUser("Data cleared!", My.Resources.trash, Nothing, "", Nothing)
        WebCore.Sessions(AppSettings.AddonBasePath & "\data").ClearCache()
        WebCore.Sessions(AppSettings.AddonBasePath & "\data").ClearCookies()
        AppSettings.Favorites.Clear()
        AppSettings.History.Clear()
        AppSettings.Passwords.Clear()
        AppSettings.Session.Clear()
        AppSettings.RestoreSession = False
        AppSettings.ThemePath = "default"
        AppSettings.Save()

        ' Unlike the themes folder below, deleting the favicons folder is not wrapped in a Try.
        Directory.Delete(Application.StartupPath & "\favicons", True)
        Try
            Directory.Delete(AppSettings.AddonBasePath & "\themes", True)
        Catch ex As Exception

        End Try
        myreset = True
        rs = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes every control back to AppSettings and saves. Engine buttons with none checked leave
    ''' SearchEngine unchanged. The home page falls to the text box whenever neither preset is
    ''' checked.
    ''' </summary>
    Public Sub SaveSettings()
        If RadioButton1.Checked = True Then
            AppSettings.SearchEngine = "Google"
        ElseIf RadioButton2.Checked = True Then
            AppSettings.SearchEngine = "Yahoo"
        ElseIf RadioButton3.Checked = True Then
            AppSettings.SearchEngine = "Bing"
        ElseIf RadioButton4.Checked = True Then
            AppSettings.SearchEngine = "Google Images"
        ElseIf RadioButton5.Checked = True Then
            AppSettings.SearchEngine = "Youtube"
        ElseIf RadioButton6.Checked = True Then
            AppSettings.SearchEngine = "Wikipedia"
        End If
        If RadioButton12.Checked = True Then
            AppSettings.HomePage = "file:///" + Application.StartupPath + "\newtab\newtab.html"
        ElseIf RadioButton11.Checked = True Then
            AppSettings.HomePage = "https://www.google.com/"
        Else
            AppSettings.HomePage = homepage.Text
        End If
        If RadioButton10.Checked = True Then
            AppSettings.RestoreSession = True
        Else
            AppSettings.RestoreSession = False
        End If
        AppSettings.PasswordsOn = CheckBox3.Checked
        AppSettings.LoginPassword = masterpassword.Text
        AppSettings.UseLoginPassword = CheckBox1.Checked
        AppSettings.HistoryOn = CheckBox2.Checked
        AppSettings.ClearCache = CheckBox4.Checked
        AppSettings.UseSuggestions = CheckBox13.Checked
        AppSettings.DoNotTrack = CheckBox14.Checked
        AppSettings.EmailAddress = emailaddress.Text
        AppSettings.EmailPassword = emailpassword.Text
        AppSettings.UserAgent = RichTextBox1.Text
        AppSettings.DownloadsPath = downloadpath.Text
        AppSettings.AskForDownload = CheckBox15.Checked
        AppSettings.UseExtensionAPIs = CheckBox17.Checked
        AppSettings.GetWOTRatings = CheckBox19.Checked
        AppSettings.UseThemeBackgroundImage = CheckBox5.Checked
        AppSettings.Save()
        ' If the newest notification is already the "saved" message, it is removed first, so
        ' repeated saves show one notice instead of stacking copies. Its text must match the
        ' string passed to NotifyUser below exactly.
        If My.Forms.MainForm.MyNotifications.Count > 0 AndAlso My.Forms.MainForm.MyNotifications(0).Label1.Text = "Your settings have been saved!" Then
            My.Forms.MainForm.Controls.Remove(My.Forms.MainForm.MyNotifications(0))
            My.Forms.MainForm.MyNotifications.Remove(My.Forms.MainForm.MyNotifications(0))
        End If
        MainForm.NotifyUser("Your settings have been saved!", My.Resources.cog, Nothing, "", Nothing)
        ' Reloads the themes so a theme or background change shows without a restart.
        MainForm.GetThemes()

    End Sub


    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ABWindows.Open(ABWindows.ABWindow.Passwords, False)
    End Sub

    ''' <summary>
    ''' When the browser asks where to save each download, the fixed download path controls are
    ''' hidden.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox15.CheckedChanged
        downloadpath.Visible = Not CheckBox15.Checked
        downloadpathlb.Visible = downloadpath.Visible
        dpathbrowse.Visible = downloadpath.Visible
    End Sub

#Region "UA"
    ''' <summary>
    ''' A chosen folder is saved at once rather than on close. Any dialog result other than Cancel
    ''' is taken as a choice.
    ''' </summary>
    Private Sub dpathbrowse_Click(sender As System.Object, e As System.EventArgs) Handles dpathbrowse.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.ShowNewFolderButton = True
        If fbd.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            downloadpath.Text = fbd.SelectedPath
            AppSettings.DownloadsPath = downloadpath.Text
            AppSettings.Save()
        End If
        fbd.Dispose()
    End Sub

    Private Sub ExButton3_Click(sender As System.Object, e As System.EventArgs) Handles ExButton3.Click
        ' These buttons only fill the text box, each with "MelvaTra/" plus the app version
        ' appended. SaveSettings stores the value when the form closes.
        RichTextBox1.Text = "Mozilla/5.0 (Macintosh; Intel Mac OS X 10_9_0) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/32.0.1664.3 Safari/537.36 MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton7_Click(sender As System.Object, e As System.EventArgs) Handles ExButton7.Click
        RichTextBox1.Text = "Mozilla/5.0 (iPad; CPU OS 6_0 like Mac OS X) AppleWebKit/536.26 (KHTML, like Gecko) Version/6.0 Mobile/10A5355d Safari/8536.25 MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton6_Click(sender As System.Object, e As System.EventArgs) Handles ExButton6.Click
        RichTextBox1.Text = "Mozilla/5.0 (compatible; MSIE 10.0; Windows NT 6.1; WOW64; Trident/6.0) MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton4_Click(sender As System.Object, e As System.EventArgs) Handles ExButton4.Click
        RichTextBox1.Text = "Mozilla/5.0 (Windows NT 5.1; rv:31.0) Gecko/20100101 Firefox/31.0 MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton5_Click(sender As System.Object, e As System.EventArgs) Handles ExButton5.Click
        RichTextBox1.Text = "Opera/9.80 (Windows NT 6.0) Presto/2.12.388 Version/12.14 MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        RichTextBox1.Text = "Mozilla/5.0 (Windows NT 6.1; WOW64) AppleWebKit/537.17 (KHTML, like Gecko) Chrome/24.0.1312.60 Safari/537.17 MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton9_Click(sender As System.Object, e As System.EventArgs) Handles ExButton9.Click
        RichTextBox1.Text = "Mozilla/5.0 (Linux; U; Android 4.0.3; ko-kr; LG-L160L Build/IML74K) AppleWebkit/534.30 (KHTML, like Gecko) Version/4.0 Mobile Safari/534.30 MelvaTra/" & Functions.AppVersion
    End Sub

    Private Sub ExButton8_Click(sender As System.Object, e As System.EventArgs) Handles ExButton8.Click
        RichTextBox1.Text = "Mozilla/5.0 (iPhone; CPU iPhone OS 6_1_4 like Mac OS X) AppleWebKit/536.26 (KHTML, like Gecko) Version/6.0 Mobile/10B350 Safari/8536.25 MelvaTra/" & Functions.AppVersion
    End Sub
#End Region

    ''' <summary>
    ''' Tab index 5 opens the dashboard manager window instead of showing its own page. Switching
    ''' back to tab 0 raises this event again, and that call does nothing.
    ''' </summary>
    Private Sub SettingsTab1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SettingsTab1.SelectedIndexChanged
        If SettingsTab1.SelectedIndex = 5 Then
            ABWindows.Open(ABWindows.ABWindow.DashboardManager, False)
            SettingsTab1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Handles both link labels: each one closes the form with a restart requested, so closing
    ''' saves the settings and then the program restarts.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked, LinkLabel1.LinkClicked
        rs = True
        Me.Close()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub
End Class
