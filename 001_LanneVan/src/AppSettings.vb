' Keeps the browser's settings and lists in plain-text files in a per-user config folder, and
' loads them back into this module's public fields at startup. Load makes sure the folder and
' every file exist, seeding missing files from the current field values or with empty text. It
' then parses general.ini and general2.ini as pipe-separated key=value pairs through CheckLineGen
' and CheckLineGen2, and reads each list file one entry per line into a StringCollection. Save
' writes the same formats back, so the key names and separators in Save, Load and the two
' CheckLine methods must stay in step.
Imports System.IO
Imports System.Collections.Specialized
Public Module AppSettings
    Public Sub Load()
        ' Empties lasterror.txt in the startup folder on every Load; WriteAllText creates the file
        ' if it is absent.
        File.WriteAllText(Application.StartupPath & "\lasterror.txt", "")
        ' Adds the bundled font to the private collection, which DefaultFont checks before falling
        ' back to installed fonts.
        PFC.AddFontFile(Application.StartupPath & "\newtab\opensans.ttf")
        ' SettingsPath keeps a trailing backslash so file names can be appended directly;
        ' AddonBasePath is the same folder without it.
        SettingsPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config\"
        AddonBasePath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config"
        ' First run: create the folder, let Save write every file from the default field values,
        ' then call Load again. The second call finds the folder and does the parsing, and Return
        ' stops this call from parsing a second time.
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config")
            Save()
            Load()
            Return
        End If
        If Not File.Exists(SettingsPath & "general.ini") Then
            File.WriteAllText(SettingsPath & "general.ini", _
                              "homepage=" & HomePage.Replace("|", "").Replace("=", "") & _
                              "|search=" & SearchEngine.Replace("|", "").Replace("=", "*") & _
                              "|pword=" & LoginPassword.Replace("|", "").Replace("=", "") & _
                              "|themepath=" & ThemePath.Replace("|", "").Replace("=", "") & _
                              "|email=" & EmailAddress.Replace("|", "").Replace("=", "") & _
                              "|emailpass=" & EmailPassword.Replace("|", "").Replace("=", "") & _
                              "|dpath=" & DownloadsPath.Replace("|", "").Replace("=", "") & _
                              "|useragent=" & UserAgent.Replace("|", "").Replace("=", ""))
        End If
        ' Booleans are written with ToString as "True" or "False", and CheckLineGen2 converts
        ' those strings back when it assigns them to the Boolean fields.
        If Not File.Exists(SettingsPath & "general2.ini") Then
            File.WriteAllText(SettingsPath & "general2.ini", _
                              "restore=" & RestoreSession.ToString & _
                              "|usehist=" & HistoryOn.ToString & _
                              "|clearcache=" & ClearCache.ToString & _
                              "|uselogin=" & UseLoginPassword.ToString & _
                              "|usepasswords=" & PasswordsOn.ToString & _
                              "|firsttime=" & FirstTime.ToString & _
                              "|useac=" & UseSuggestions.ToString & _
                              "|adblock=" & AdBlock.ToString & _
                              "|dnt=" & DoNotTrack.ToString & _
                              "|upgradeneeded=" & upgradeneeded.ToString & _
                              "|exterryet=" & ExtensionErrorsYet.ToString & _
                              "|showexterrors=" & ShowExtensionErrors.ToString & _
                              "|askdload=" & AskForDownload.ToString & _
                              "|blockpopups=" & BlockPopups.ToString & _
                              "|useapis=" & UseExtensionAPIs.ToString & _
                              "|showappbar=" & ShowAppBar.ToString & _
                              "|greasyfork=" & GreasyForkDownload.ToString & _
                              "|usewot=" & GetWOTRatings.ToString & _
                              "|usethemebg=" & UseThemeBackgroundImage.ToString)
        End If
        ' The list files below are created empty, so the ReadAllLines calls further down always
        ' find a file to read.
        If Not File.Exists(SettingsPath & "favs.ini") Then
            File.WriteAllText(SettingsPath & "favs.ini", "")
        End If
        If Not File.Exists(SettingsPath & "hist.ini") Then
            File.WriteAllText(SettingsPath & "hist.ini", "")
        End If
        If Not File.Exists(SettingsPath & "session.ini") Then
            ' The seeded session is a single line with pipe separators, so ReadAllLines loads it
            ' as one Session entry that contains both pipes.
            File.WriteAllText(SettingsPath & "session.ini", "file:///" & Application.StartupPath & "\newtab\newtab.html|http://browserhome.example|http://browserhome.example/browse")
        End If
        If Not File.Exists(SettingsPath & "suggestions.ini") Then
            File.WriteAllText(SettingsPath & "suggestions.ini", "")
        End If
        If Not File.Exists(SettingsPath & "topsites.ini") Then
            File.WriteAllText(SettingsPath & "topsites.ini", "")
        End If
        If Not File.Exists(SettingsPath & "wotallow.ini") Then
            File.WriteAllText(SettingsPath & "wotallow.ini", "")
        End If
        If Not File.Exists(SettingsPath & "passwords.ini") Then
            File.WriteAllText(SettingsPath & "passwords.ini", "")
        End If
        If Not File.Exists(SettingsPath & "downloads.ini") Then
            File.WriteAllText(SettingsPath & "downloads.ini", "")
        End If
        If Not File.Exists(SettingsPath & "searchhist.ini") Then
            File.WriteAllText(SettingsPath & "searchhist.ini", "")
        End If


        ' Each pipe-separated piece is handed to the parser as one key=value pair; pieces it
        ' cannot use are ignored by its Try block.
        Dim LoadedGeneral As String = File.ReadAllText(SettingsPath & "general.ini")
        Dim iniArray As Array = LoadedGeneral.Split("|")
        For i As Integer = 0 To iniArray.Length - 1
            CheckLineGen(iniArray(i))
        Next
        LoadedGeneral = File.ReadAllText(SettingsPath & "general2.ini")
        iniArray = LoadedGeneral.Split("|")
        For i As Integer = 0 To iniArray.Length - 1
            CheckLineGen2(iniArray(i))
        Next
        ' Favorites, Downloads, SearchHistory, TopSites and wotblocklist only take lines not
        ' already present. Duplicate lines in a file collapse to one entry, and calling Load again
        ' adds nothing twice.
        Dim LoadedFavs As String() = File.ReadAllLines(SettingsPath & "favs.ini")
        For i As Integer = 0 To LoadedFavs.Length - 1
            If Favorites.Contains(LoadedFavs(i)) = False Then
                Favorites.Add(LoadedFavs(i))
            End If
        Next
        Dim LoadedDownloads As String() = File.ReadAllLines(SettingsPath & "downloads.ini")
        For i As Integer = 0 To LoadedDownloads.Length - 1
            If Downloads.Contains(LoadedDownloads(i)) = False Then
                Downloads.Add(LoadedDownloads(i))
            End If
        Next
        Dim LoadedSearchHist As String() = File.ReadAllLines(SettingsPath & "searchhist.ini")
        For i As Integer = 0 To LoadedSearchHist.Length - 1
            If SearchHistory.Contains(LoadedSearchHist(i)) = False Then
                SearchHistory.Add(LoadedSearchHist(i))
            End If
        Next
        Dim LoadedHist As String() = File.ReadAllLines(SettingsPath & "hist.ini")
        For i As Integer = 0 To LoadedHist.Length - 1
            If History.Count > 199 Then
                Exit For
            End If
            History.Add(LoadedHist(i))
        Next
        ' Session is cleared first so it mirrors session.ini exactly, even if Load runs more than
        ' once.
        Session.Clear()
        Dim LoadedSession As String() = File.ReadAllLines(SettingsPath & "session.ini")
        For i As Integer = 0 To LoadedSession.Length - 1
            Session.Add(LoadedSession(i))
        Next
        Dim LoadedTopSites As String() = File.ReadAllLines(SettingsPath & "topsites.ini")
        For i As Integer = 0 To LoadedTopSites.Length - 1
            If TopSites.Contains(LoadedTopSites(i)) = False Then
                TopSites.Add(LoadedTopSites(i))
            End If
        Next
        Dim LoadedWOT As String() = File.ReadAllLines(SettingsPath & "wotallow.ini")
        For i As Integer = 0 To LoadedWOT.Length - 1
            If wotblocklist.Contains(LoadedWOT(i)) = False Then
                wotblocklist.Add(LoadedWOT(i))
            End If
        Next

        ' A line with exactly one pipe (two fields) has that pipe doubled, so "site|user" is
        ' stored as "site||user". Lines with any other field count are kept as they are. Passwords
        ' is neither cleared nor de-duplicated here.
        Dim LoadedPass As String() = File.ReadAllLines(SettingsPath & "passwords.ini")
        For i As Integer = 0 To LoadedPass.Length - 1
            If LoadedPass(i).Split("|").Length = 2 Then
                Passwords.Add(LoadedPass(i).Replace("|", "||"))
            Else
                Passwords.Add(LoadedPass(i))
            End If
        Next
    End Sub

    Public Sub Save()
        ' With On Error Resume Next, a failing write or Encrypt call is skipped and the remaining
        ' files are still written.
        On Error Resume Next
        Dim swatch As Stopwatch = Stopwatch.StartNew()
        File.WriteAllText(SettingsPath & "general.ini", _
                          "homepage=" & HomePage.Replace("|", "").Replace("=", "") & _
                          "|search=" & SearchEngine.Replace("|", "").Replace("=", "*") & _
                          "|pword=" & LoginPassword.Replace("|", "").Replace("=", "") & _
                          "|themepath=" & ThemePath.Replace("|", "").Replace("=", "") & _
                          "|email=" & EmailAddress.Replace("|", "").Replace("=", "") & _
                          "|emailpass=" & EmailPassword.Replace("|", "").Replace("=", "") & _
                          "|dpath=" & DownloadsPath.Replace("|", "").Replace("=", "") & _
                          "|useragent=" & UserAgent.Replace("|", "").Replace("=", ""))
        ' File.Encrypt applies Windows EFS encryption tied to the current user account. It raises
        ' an error on file systems without EFS, which the error handler above passes over.
        File.Encrypt(SettingsPath & "general.ini")
        File.WriteAllText(SettingsPath & "general2.ini", _
                          "restore=" & RestoreSession.ToString & _
                          "|usehist=" & HistoryOn.ToString & _
                          "|clearcache=" & ClearCache.ToString & _
                          "|uselogin=" & UseLoginPassword.ToString & _
                          "|usepasswords=" & PasswordsOn.ToString & _
                          "|firsttime=" & FirstTime.ToString & _
                          "|useac=" & UseSuggestions.ToString & _
                          "|adblock=" & AdBlock.ToString & _
                          "|dnt=" & DoNotTrack.ToString & _
                          "|upgradeneeded=" & upgradeneeded.ToString & _
                          "|exterryet=" & ExtensionErrorsYet.ToString & _
                          "|showexterrors=" & ShowExtensionErrors.ToString & _
                          "|askdload=" & AskForDownload.ToString & _
                          "|blockpopups=" & BlockPopups.ToString & _
                          "|useapis=" & UseExtensionAPIs.ToString & _
                          "|showappbar=" & ShowAppBar.ToString & _
                          "|greasyfork=" & GreasyForkDownload.ToString & _
                          "|usewot=" & GetWOTRatings.ToString & _
                          "|usethemebg=" & UseThemeBackgroundImage.ToString)
        ' Each list is joined with newlines and no trailing newline, so ReadAllLines in Load gets
        ' back exactly Count entries. An empty collection produces an empty file.
        Dim favoritesstringtowrite As String = ""
        If Favorites.Count > 0 Then
            For i As Integer = 0 To Favorites.Count - 1
                favoritesstringtowrite = favoritesstringtowrite & Favorites(i)
                If Not i = Favorites.Count - 1 Then
                    favoritesstringtowrite = favoritesstringtowrite & Environment.NewLine
                End If
            Next
        End If
        Dim historystringtowrite As String = ""
        If History.Count > 0 Then
            For i As Integer = 0 To History.Count - 1
                historystringtowrite = historystringtowrite & History(i)
                If Not i = History.Count - 1 Then
                    historystringtowrite = historystringtowrite & Environment.NewLine
                End If
            Next
        End If
        Dim SessionStringToWrite As String = ""
        If Session.Count > 0 Then
            For i As Integer = 0 To Session.Count - 1
                SessionStringToWrite = SessionStringToWrite & Session(i)
                If Not i = Session.Count - 1 Then
                    SessionStringToWrite = SessionStringToWrite & Environment.NewLine
                End If
            Next
        End If
        Dim downloadStringToWrite As String = ""
        If Downloads.Count > 0 Then
            For i As Integer = 0 To Downloads.Count - 1
                downloadStringToWrite = downloadStringToWrite & Downloads(i)
                If Not i = Downloads.Count - 1 Then
                    downloadStringToWrite = downloadStringToWrite & Environment.NewLine
                End If
            Next
        End If
        Dim SearchStringToWrite As String = ""
        If SearchHistory.Count > 0 Then
            For i As Integer = 0 To SearchHistory.Count - 1
                SearchStringToWrite = SearchStringToWrite & SearchHistory(i)
                If Not i = SearchHistory.Count - 1 Then
                    SearchStringToWrite = SearchStringToWrite & Environment.NewLine
                End If
            Next
        End If
        ' An entry is left out when the text built so far already contains it as a substring.
        Dim passwordsStringToWrite As String = ""
        If Passwords.Count > 0 Then
            For i As Integer = 0 To Passwords.Count - 1
                If passwordsStringToWrite.Contains(Passwords(i)) = False Then
                    passwordsStringToWrite = passwordsStringToWrite & Passwords(i)
                    If Not i = Passwords.Count - 1 Then
                        passwordsStringToWrite = passwordsStringToWrite & Environment.NewLine
                    End If
                End If
            Next
        End If
        Dim WOTSites As String = ""

        Dim topsitesstringtowrite As String = ""
        If TopSites.Count > 0 Then
            For i As Integer = 0 To TopSites.Count - 1
                topsitesstringtowrite = topsitesstringtowrite & TopSites(i)
                If Not i = TopSites.Count - 1 Then
                    topsitesstringtowrite = topsitesstringtowrite & Environment.NewLine
                End If
            Next
        End If
        Dim wotallowstringstowrite As String = ""
        If wotblocklist.Count > 0 Then
            For i As Integer = 0 To wotblocklist.Count - 1
                wotallowstringstowrite = wotallowstringstowrite & wotblocklist(i)
                If Not i = wotblocklist.Count - 1 Then
                    wotallowstringstowrite = wotallowstringstowrite & Environment.NewLine
                End If
            Next
        End If

        ' The files are written only after every string has been built.
        File.WriteAllText(SettingsPath & "favs.ini", favoritesstringtowrite)
        File.WriteAllText(SettingsPath & "hist.ini", historystringtowrite)
        File.WriteAllText(SettingsPath & "session.ini", SessionStringToWrite)
        File.WriteAllText(SettingsPath & "passwords.ini", passwordsStringToWrite)
        File.WriteAllText(SettingsPath & "downloads.ini", downloadStringToWrite)
        File.WriteAllText(SettingsPath & "searchhist.ini", SearchStringToWrite)
        ' passwords.ini is encrypted right after it is rewritten, in the same way as general.ini.
        File.Encrypt(SettingsPath & "passwords.ini")
        File.WriteAllText(SettingsPath & "topsites.ini", topsitesstringtowrite)
        File.WriteAllText(SettingsPath & "wotallow.ini", wotallowstringstowrite)
    End Sub

    Public ReadOnly Property DefaultFont As FontFamily
        Get
            ' Get e.g. first font. Depends on what is installed
            If PFC.Families.Length > 0 Then
                Return PFC.Families(0)
            End If

            Dim fonts As New Drawing.Text.InstalledFontCollection
            Return fonts.Families(0)
        End Get
    End Property
    Public Sub CheckLineGen(ByVal line As String)
        Try
            Dim lineArray As Array = line.Split("=")
            Dim key As String = lineArray(0)
            Dim value As String = lineArray(1)
            Select Case key
                Case "homepage"
                    HomePage = value
                Case "search"
                    ' Restores the '=' characters that Save replaced with '*'.
                    SearchEngine = value.Replace("*", "=")
                Case "pword"
                    LoginPassword = value
                Case "themepath"
                    ThemePath = value
                Case "email"
                    EmailAddress = value
                Case "emailpass"
                    EmailPassword = value
                Case "dpath"
                    DownloadsPath = value
                Case "useragent"
                    UserAgent = value
                Case Else
                    MainForm.NotifyUser("Your settings could not be loaded properly (ERR_BAD_KEY)", My.Resources.cog, Nothing, "", Nothing)
            End Select
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Each string value is assigned to a Boolean field through implicit conversion, so "True" and
    ''' "False" round-trip. A value that cannot be converted throws, and the Catch leaves that field
    ''' at its current value.
    ''' </summary>
    Public Sub CheckLineGen2(ByVal line As String)
        Try
            Dim lineArray As Array = line.Split("=")
            Dim key As String = lineArray(0)
            Dim value As String = lineArray(1)
            Select Case key
                Case "restore"
                    RestoreSession = value
                Case "usehist"
                    HistoryOn = value
                Case "clearcache"
                    ClearCache = value
                Case "uselogin"
                    UseLoginPassword = value
                Case "usepasswords"
                    PasswordsOn = value
                Case "firsttime"
                    FirstTime = value
                Case "useac"
                    UseSuggestions = value
                Case "adblock"
                    AdBlock = value
                Case "dnt"
                    DoNotTrack = value
                Case "upgradeneeded"
                    upgradeneeded = value
                Case "exterryet"
                    ExtensionErrorsYet = value
                Case "showexterrors"
                    ShowExtensionErrors = value
                Case "askdload"
                    AskForDownload = value
                Case "blockpopups"
                    BlockPopups = value
                Case "useapis"
                    UseExtensionAPIs = value
                Case "showappbar"
                    ShowAppBar = value
                Case "greasyfork"
                    GreasyForkDownload = value
                Case "usewot"
                    GetWOTRatings = value
                Case "usethemebg"
                    UseThemeBackgroundImage = value
                Case Else
                    MainForm.NotifyUser("Your settings could not be loaded properly (ERR_BAD_KEY_2)", My.Resources.cog, Nothing, "", Nothing)
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Filled by Load and read by DefaultFont.
    ''' </summary>
    Private PFC As New System.Drawing.Text.PrivateFontCollection
    ''' <summary>
    ''' Held only in memory; Save does not persist it.
    ''' </summary>
    Public ActiveDownloads As New List(Of DownloadThread)
    ''' <summary>
    ''' Persisted one entry per line in downloads.ini.
    ''' </summary>
    Public Downloads As New StringCollection
    Public HomePage As String = "https://www.google.com"
    Public Property ShowAppBar As Boolean = False
    Public Favorites As New StringCollection
    Public SearchHistory As New StringCollection
    ''' <summary>
    ''' Persisted in hist.ini, and Load stops adding entries once it holds 200.
    ''' </summary>
    Public History As New StringCollection
    ''' <summary>
    ''' Each entry is one line of session.ini; Load replaces the contents instead of merging.
    ''' </summary>
    Public Session As New StringCollection
    ''' <summary>
    ''' Stored in wotallow.ini, one entry per line.
    ''' </summary>
    Public wotblocklist As New StringCollection
    Public RestoreSession As Boolean = True
    Public SearchEngine As String = "Google"
    ''' <summary>
    ''' The colour fields here are not written by Save, so they start from these values on every
    ''' run.
    ''' </summary>
    Public TabColor As Color = Color.WhiteSmoke
    Public BackgroundTabColor As Color = SystemColors.Control
    Public HistoryOn As Boolean = True
    Public ClearCache As Boolean = False
    ''' <summary>
    ''' Entries from passwords.ini, where Load doubles the pipe in two-field lines.
    ''' </summary>
    Public Passwords As New StringCollection
    Public UseLoginPassword As Boolean = False
    ''' <summary>
    ''' Saved in general.ini with any '|' and '=' characters removed.
    ''' </summary>
    Public LoginPassword As String = ""
    Public PasswordsOn As Boolean = True
    Public ThemePath As String = "default"
    Public ThemeText As Color = Color.Black
    Public FirstTime As Boolean = True
    Public EmailAddress As String = ""
    Public EmailPassword As String = ""
    ''' <summary>
    ''' Neither Load nor Save reads or fills this collection, although Load creates suggestions.ini.
    ''' </summary>
    Public Suggestions As New StringCollection
    Public UseSuggestions As Boolean = True
    Public AdBlock As Boolean = False
    Public DoNotTrack As Boolean = False
    ''' <summary>
    ''' Stored in general2.ini under the key "upgradeneeded".
    ''' </summary>
    Public upgradeneeded As Boolean = True
    Public ExtensionErrorsYet As Boolean = False
    Public ShowExtensionErrors As Boolean = True
    Public AskForDownload As Boolean = False
    ''' <summary>
    ''' Default downloads folder; a dpath value in general.ini replaces it on Load.
    ''' </summary>
    Public DownloadsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads"
    Public TopSites As New StringCollection
    Public BlockPopups As Boolean = True

    ''' <summary>
    ''' Default agent string ending with AppVersion. general.ini stores the agent, so once that file
    ''' exists its value replaces this default on every Load.
    ''' </summary>
    Public UserAgent As String = "Mozilla/5.0 (Windows NT 6.1; WOW64) AppleWebKit/537.17 (KHTML, like Gecko) Chrome/24.0.1312.60 Safari/537.17 MelvaTra/" & AppVersion
    Public UseExtensionAPIs As Boolean = True
    Public GreasyForkDownload As Boolean = True
    Public GetWOTRatings As Boolean = True
    Public UseThemeBackgroundImage As Boolean = False
    Public WindowColor As Color = Color.DodgerBlue
    ''' <summary>
    ''' Set to the same folder that Load assigns, so Save works even if it runs before Load.
    ''' </summary>
    Public SettingsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config\"
    Public AddonBasePath As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\AppData\Local\MelvaTra_Config"

End Module
