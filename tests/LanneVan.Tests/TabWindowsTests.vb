' Drives the recently closed menu entry, the dashboard and password managers, and
' NewTab.SavePassword against AppSettings lists and their ini files. Every test runs inside
' WithSettingsFolder, and those that need the browser window open it with StartWith and close it
' in Finally. Confirmation and input dialogs are modal, so the WhenShown answer is armed before
' the click that opens them.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports LanneVan

''' <summary>
''' The tab menu's recently closed entries, the dashboard and password managers, and the save-login
''' dialog, each driven as the browser drives it.
''' </summary>
<Collection("MelvaTra_Config")>
Public Class TabWindowsTests

    <Fact>
    Public Sub RecentlyClosedEntryReopensItsUrl()
        WithSettingsFolder(Sub()
                               Dim f = StartWith()
                               Try
                                   ' The entry text is split into title and URL at its last "|",
                                   ' so a title that contains " | " stays whole.
                                   Dim item As New RecentTabItem("News | Today|http://closed.test/page")
                                   Assert.Equal("News | Today", item.Text)
                                   ' Clicking the entry opens its URL in the selected tab.
                                   item.PerformClick()
                                   Assert.Equal("http://closed.test/page", CType(f.TabControl1.SelectedTab.AttachedControl, NewTab).browser.Source.ToString)
                               Finally
                                   f.Close()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub RemovingATopSiteSavesTheOthers()
        WithSettingsFolder(Sub()
                               ' The folder is created first so that the manager can write
                               ' topsites.ini.
                               Directory.CreateDirectory(AppSettings.AddonBasePath)
                               AppSettings.TopSites.Clear()
                               ' Top sites are stored as "name@url", and the list shows only the
                               ' names.
                               AppSettings.TopSites.Add("Keep@http://keep.test/")
                               AppSettings.TopSites.Add("Gone@http://gone.test/")
                               Try
                                   Using dm As New DashboardManager
                                       dm.Show()
                                       Dim list = Find(Of ListView)(dm, "ListView1")
                                       Assert.Equal({"Keep", "Gone"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                                       ' The second item is selected before the remove button is
                                       ' clicked, so only "Gone" is removed.
                                       list.Items(1).Selected = True
                                       Find(Of Button)(dm, "ExButton1").PerformClick()
                                       Assert.Equal({"Keep"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                                   End Using
                                   ' The file holds the remaining entries, written when the item
                                   ' is removed.
                                   Assert.Equal({"Keep@http://keep.test/"}, File.ReadAllLines(AppSettings.SettingsPath & "topsites.ini"))
                               Finally
                                   AppSettings.TopSites.Clear()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub RemovingAPasswordSavesTheOthers()
        WithSettingsFolder(Sub()
                               Dim f = StartWith()
                               AppSettings.Passwords.Clear()
                               ' Passwords are stored as "host|user|password", and each row shows
                               ' the host.
                               AppSettings.Passwords.Add("keep.test|me|one")
                               AppSettings.Passwords.Add("gone.test|you|two")
                               Try
                                   Dim pm As New PasswordManager
                                   pm.Show()
                                   Dim rows = Find(Of FlowLayoutPanel)(pm, "FlowLayoutPanel1").Controls.Cast(Of PasswordItem).ToList()
                                   Assert.Equal({"keep.test", "gone.test"}, rows.Select(Function(r) r.myhost))
                                   ' The row asks first; the test confirms.
                                   WhenShown(Function(fo) fo.Name = "MessageBox", Sub(box) Find(Of Button)(box, "OK_Button").PerformClick())
                                   ' This clicks the remove button of the second row.
                                   Find(Of Button)(rows(1), "ExButton1").PerformClick()
                                   Assert.Equal({"keep.test"}, Find(Of FlowLayoutPanel)(pm, "FlowLayoutPanel1").Controls.Cast(Of PasswordItem).Select(Function(r) r.myhost))
                                   ' passwords.ini is read only after the manager is closed.
                                   pm.Close()
                                   Assert.Equal({"keep.test|me|one"}, File.ReadAllLines(AppSettings.SettingsPath & "passwords.ini"))
                               Finally
                                   AppSettings.Passwords.Clear()
                                   f.Close()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub SavePromptStoresWhatWasTypedAndCancelStoresNothing()
        WithSettingsFolder(Sub()
                               Dim f = StartWith()
                               AppSettings.Passwords.Clear()
                               Try
                                   f.TabControl1.AddTab("http://login.test/", True)
                                   WaitForTabs(f)
                                   Dim page = CType(f.TabControl1.SelectedTab.AttachedControl, NewTab)
                                   ' The key button shows once the page reports a password field.
                                   Find(Of Control)(page, "passwords").Visible = True
                                   ' Builds a dialog handler that fills in the user name and
                                   ' password, then presses the named button.
                                   Dim typeAndPress = Function(button As String) New Action(Of Form)(Sub(dlg)
                                                                                                          Find(Of TextBox)(dlg, "uname").Text = "me"
                                                                                                          Find(Of TextBox)(dlg, "pword").Text = "secret"
                                                                                                          Find(Of Button)(dlg, button).PerformClick()
                                                                                                      End Sub)
                                   ' Cancel leaves AppSettings.Passwords empty even though both
                                   ' fields were filled.
                                   WhenShown(Function(fo) fo.Name = "PasswordInput", typeAndPress("Cancel_Button"))
                                   page.SavePassword()
                                   Assert.Empty(AppSettings.Passwords)
                                   WhenShown(Function(fo) fo.Name = "PasswordInput", typeAndPress("OK_Button"))
                                   page.SavePassword()
                                   Assert.Equal({"login.test|me|secret"}, AppSettings.Passwords.Cast(Of String))
                               Finally
                                   AppSettings.Passwords.Clear()
                                   f.Close()
                               End Try
                           End Sub)
    End Sub
End Class
