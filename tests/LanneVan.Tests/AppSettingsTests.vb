''' <summary>
''' AppSettings.Load and Save on the real settings folder ($HOME/AppData/Local/MelvaTra_Config under Mono).
''' Other parts keep their own files in that folder, so only the settings files are moved aside for the test
''' and put back afterwards.
''' </summary>
<Collection("MelvaTra_Config")>
Public Class AppSettingsTests
    Private ReadOnly SettingsDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "AppData", "Local", "MelvaTra_Config")
    Private ReadOnly SettingsFiles As String() = {"general.ini", "general2.ini", "favs.ini", "hist.ini", "session.ini", "suggestions.ini", "topsites.ini", "wotallow.ini", "passwords.ini", "downloads.ini", "searchhist.ini"}

    <Fact>
    Public Sub LoadCreatesTheFilesAndReadsBackWhatSaveWrote()
        Dim hadDir As Boolean = Directory.Exists(SettingsDir)
        Dim kept As New Dictionary(Of String, Byte())
        For Each name As String In SettingsFiles
            Dim f As String = Path.Combine(SettingsDir, name)
            If File.Exists(f) Then
                kept(name) = File.ReadAllBytes(f)
                File.Delete(f)
            End If
        Next
        Try
            AppSettings.Load()
            For Each name As String In SettingsFiles
                Assert.True(File.Exists(Path.Combine(SettingsDir, name)), name)
            Next

            AppSettings.Favorites.Clear()
            AppSettings.Favorites.Add("Example@http://example.com/")
            AppSettings.History.Clear()
            For i As Integer = 0 To 249
                AppSettings.History.Add("Page " & i & "@http://example.com/" & i)
            Next
            AppSettings.Session.Clear()
            AppSettings.Session.Add("http://example.com/a")
            AppSettings.Session.Add("http://example.com/b")
            AppSettings.Save()
            AppSettings.Favorites.Clear()
            AppSettings.History.Clear()
            AppSettings.Session.Clear()
            AppSettings.Load()

            Assert.Equal({"Example@http://example.com/"}, AppSettings.Favorites.Cast(Of String)())
            ' Load keeps the first 200 history entries.
            Assert.Equal(200, AppSettings.History.Count)
            Assert.Equal("Page 199@http://example.com/199", AppSettings.History(199))
            Assert.Equal({"http://example.com/a", "http://example.com/b"}, AppSettings.Session.Cast(Of String)())
        Finally
            If Directory.Exists(SettingsDir) Then
                For Each name As String In SettingsFiles
                    File.Delete(Path.Combine(SettingsDir, name))
                    If kept.ContainsKey(name) Then File.WriteAllBytes(Path.Combine(SettingsDir, name), kept(name))
                Next
                If Not hadDir AndAlso Not Directory.EnumerateFileSystemEntries(SettingsDir).Any() Then Directory.Delete(SettingsDir)
            End If
        End Try
    End Sub
End Class

''' <summary>
''' The tests that use the settings folder or AppSettings.Load share this collection, so they run one at a time.
''' AppSettings.Load reads Application.StartupPath\newtab\opensans.ttf and writes lasterror.txt there. Under the
''' test host that is the host's own folder (the SDK's TestHostNetFramework), not this output folder, so the newtab
''' folder built here is lent to it while the collection runs, and what was added there is removed afterwards.
''' </summary>
<CollectionDefinition("MelvaTra_Config")>
Public Class SettingsFolderCollection
    Implements ICollectionFixture(Of StartupFolderFiles)
End Class

Public Class StartupFolderFiles
    Implements IDisposable
    Private ReadOnly NewtabFolder As String = Path.Combine(Application.StartupPath, "newtab")
    Private ReadOnly LentNewtabFolder As Boolean = Not Directory.Exists(NewtabFolder)
    Private ReadOnly LastError As String = Path.Combine(Application.StartupPath, "lasterror.txt")
    Private ReadOnly HadLastError As Boolean = File.Exists(LastError)

    Public Sub New()
        If LentNewtabFolder Then
            Dim built As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "newtab")
            For Each f As String In Directory.GetFiles(built, "*", SearchOption.AllDirectories)
                Dim target As String = NewtabFolder & f.Substring(built.Length)
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                File.Copy(f, target)
            Next
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If LentNewtabFolder AndAlso Directory.Exists(NewtabFolder) Then Directory.Delete(NewtabFolder, True)
        If Not HadLastError AndAlso File.Exists(LastError) Then File.Delete(LastError)
    End Sub
End Class
