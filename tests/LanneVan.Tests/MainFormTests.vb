' Tests the browser window's start-up, closing, notification and theme handling, each inside
' WithSettingsFolder so the settings folder is put back afterwards. StartWith opens MainForm with
' the given command-line arguments and with session restore and the first-run wizard turned off,
' and each test closes the window itself. The tests share state through AppSettings and through
' files under SettingsPath and AddonBasePath. The MelvaTra_Config collection groups them with the
' other classes that use that folder.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports LanneVan

<Collection("MelvaTra_Config")>
Public Class MainFormTests
    <Fact>
    Public Sub StartWithUrlArgumentOpensItInATab()
        WithSettingsFolder(Sub()
                               Dim f = StartWith("http://start-argument.test/")
                               Try
                                   ' A URL passed as a command-line argument becomes the source of
                                   ' the selected tab.
                                   Assert.Equal("http://start-argument.test/", CType(f.TabControl1.SelectedTab.AttachedControl, NewTab).browser.Source.ToString)
                               Finally
                                   f.Close()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub ClosingSavesTheSession()
        WithSettingsFolder(Sub()
                               Dim f = StartWith()
                               f.TabControl1.AddTab("http://closing.test/", True)
                               ' session.ini is emptied before closing, so the assertion can only
                               ' pass on what closing itself writes.
                               File.WriteAllText(AppSettings.SettingsPath & "session.ini", "")
                               f.Close()
                               Assert.Contains("http://closing.test/", File.ReadAllLines(AppSettings.SettingsPath & "session.ini"))
                           End Sub)
    End Sub

    <Fact>
    Public Sub NotificationIsListedForTheNotificationCentre()
        WithSettingsFolder(Sub()
                               Dim ini As String = AppSettings.AddonBasePath & "\notifications.ini"
                               Directory.CreateDirectory(AppSettings.AddonBasePath)
                               ' An earlier entry is seeded, so the test also shows that the new
                               ' entry is appended after a "|" and does not replace the file.
                               File.WriteAllText(ini, "Earlier:1/1/2020")
                               ' The colon and pipe in the text are stripped, so "Saved: yes|no"
                               ' is stored as "Saved yesno" and cannot break the "|" and ":"
                               ' separators.
                               MainForm.NotifyUser("Saved: yes|no", SystemIcons.Information.ToBitmap)
                               ' The loop runs over a copy of the list, not the live collection.
                               For Each n In MainForm.GetMainformHook().MyNotifications.ToList()
                                   n.Close()
                               Next
                               ' 004 splits the file on "|" and each entry on ":" into text and date.
                               Assert.Equal({"Earlier:1/1/2020", "Saved yesno:" & Date.Now.ToShortDateString()}, File.ReadAllText(ini).Split("|"c))
                           End Sub)
    End Sub

    <Fact>
    Public Sub ThemeFolderColoursReachAppSettings()
        WithSettingsFolder(Sub()
                               ' The theme folder gets a colour file, a type file and an
                               ' image.jpg. Setting ThemePath and calling GetThemes loads it into
                               ' AppSettings.
                               Dim themeDir As String = AppSettings.AddonBasePath & "\themes\Mainformtest"
                               Directory.CreateDirectory(themeDir)
                               Try
                                   File.WriteAllText(themeDir & "\color.abtxt", "#336699")
                                   File.WriteAllText(themeDir & "\type.abtxt", "Dark")
                                   ' The image.jpg is written from a blank 4×4 bitmap.
                                   Using b As New Bitmap(4, 4)
                                       b.Save(themeDir & "\image.jpg", Imaging.ImageFormat.Jpeg)
                                   End Using
                                   AppSettings.ThemePath = "Mainformtest"
                                   MainForm.GetMainformHook().GetThemes()
                                   Assert.Equal(ColorTranslator.FromHtml("#336699"), AppSettings.WindowColor)
                                   ' The "Dark" type sets the tab colour to #212121 and the text
                                   ' to white. The background tab colour is AvgColor of the window
                                   ' colour, which is #336699 lightened.
                                   Assert.Equal(ColorTranslator.FromHtml("#212121"), AppSettings.TabColor)
                                   Assert.Equal(Color.White, AppSettings.ThemeText)
                                   Assert.Equal(Functions.AvgColor(AppSettings.WindowColor), AppSettings.BackgroundTabColor)
                               Finally
                                   ' The default theme is reloaded before the folder is deleted,
                                   ' so later tests see the default colours and not this theme's.
                                   AppSettings.ThemePath = "default"
                                   MainForm.GetMainformHook().GetThemes()
                                   Directory.Delete(themeDir, True)
                               End Try
                           End Sub)
    End Sub
End Class
