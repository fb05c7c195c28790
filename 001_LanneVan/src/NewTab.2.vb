' A browser tab user control. The constructors record the owning tab control and tab, an optional
' start URL and a memory figure, then build the event handler delegates, autocomplete lists and
' animation frames. Load sets the session data path and menu renderers, loads extensions and
' favorites, then navigates to the start URL. Disposal undoes this by detaching browser events and
' freeing the icons, API objects and child controls. Paint draws the header band, and
' ExportFavorites saves the favorites list to a file the user picks.
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.ComponentModel

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    Public WithEvents mytab As TabControl
    ''' <summary>
    ''' Paint reads this tab's position and width to leave a gap in the top separator line.
    ''' </summary>
    Public WithEvents mytabitem As Tab

    Public LastURL As String = ""
    Public LastWOTURL As String = ""
    Public LastWOTData As String = ""
    Public WithEvents Console As New DevConsole
    ''' <summary>
    ''' Only this constructor sets starturl and can switch to source view. The other constructor
    ''' leaves starturl as it is, and Load navigates to that value.
    ''' </summary>
    Public Sub New(ByVal tc As TabControl, ByVal tp As Tab, url As String, mem As Int32, Optional ByVal viewsrc As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        mytab = tc
        mytabitem = tp
        starturl = url
        ' This is set before Load assigns browser.Source, so the first page is already shown as
        ' source.
        If viewsrc = True Then
            browser.IsSourceView = True
        End If
        ' This is a baseline for now. Load turns it into a difference against the managed heap
        ' total.
        MemorySize = mem
        ' Add any initialization after the InitializeComponent() call.
        InitializeFields()

    End Sub

    Public Sub New(ByVal tc As TabControl, ByVal tp As Tab, mem As Int32)
        ' This call is required by the designer.
        InitializeComponent()
        mytab = tc
        mytabitem = tp
        MemorySize = mem
        ' Add any initialization after the InitializeComponent() call.
        InitializeFields()

    End Sub

    ' The fields the handlers, the autocomplete and the loading animation read.
    Private Sub InitializeFields()
        FaviconMap = New Dictionary(Of String, Image)
        ExtensionsList = New List(Of Extension)
        ExtensionStorage = New Dictionary(Of String, Dictionary(Of String, String))
        mainhandler = New JavascriptMethodEventHandler(AddressOf MainJSHandler)
        histhandler = New JavascriptMethodEventHandler(AddressOf HistAPIHandler)
        favhandler = New JavascriptMethodEventHandler(AddressOf FavAPIHandler)
        devhandler = New JavascriptMethodEventHandler(AddressOf DevAPIHandler)
        tshandler = New JavascriptMethodEventHandler(AddressOf TSAPIHandler)
        extensionhandler = New JavascriptMethodEventHandler(AddressOf ExtensionAPIHandler)
        windowhandler = New JavascriptMethodEventHandler(AddressOf WindowAPIHandler)
        notihandler = New JavascriptMethodEventHandler(AddressOf NotiAPIHandler)
        histitems = New List(Of String) : dbitems = New List(Of String) : favitems = New List(Of String) : shist = New List(Of String)
        searches = New List(Of ACItem) : histacs = New List(Of ACItem) : favacs = New List(Of ACItem) : dbacs = New List(Of ACItem)
        ' Both arrays hold the same 18 frames in the same order. The Disposed handler indexes both
        ' with the length of _loadingicons, so their lengths must stay equal.
        _loadingicons = {My.Resources._1, My.Resources._2, My.Resources._3, My.Resources._4, My.Resources._5, My.Resources._6, My.Resources._7, My.Resources._8, My.Resources._9, My.Resources._10, My.Resources._11, My.Resources._12, My.Resources._13, My.Resources._14, My.Resources._15, My.Resources._16, My.Resources._17, My.Resources._18}
        _findingicons = {My.Resources._1, My.Resources._2, My.Resources._3, My.Resources._4, My.Resources._5, My.Resources._6, My.Resources._7, My.Resources._8, My.Resources._9, My.Resources._10, My.Resources._11, My.Resources._12, My.Resources._13, My.Resources._14, My.Resources._15, My.Resources._16, My.Resources._17, My.Resources._18}
    End Sub

    Private Sub NewTab_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Each later step still runs if an earlier one throws, so one failed RemoveHandler or
        ' Dispose doesn't stop the rest of the cleanup.
        On Error Resume Next

        RemoveHandler browser.AddressChanged, AddressOf browser_AddressChanged
        RemoveHandler browser.CertificateError, AddressOf browser_CertificateError
        RemoveHandler browser.ConsoleMessage, AddressOf browser_ConsoleMessage
        RemoveHandler browser.Crashed, AddressOf browser_Crashed
        RemoveHandler browser.KeyDown, AddressOf browser_KeyDown
        RemoveHandler browser.LoadingFrameComplete, AddressOf browser_LoadingFrameComplete
        RemoveHandler browser.LoadingFrameFailed, AddressOf browser_LoadingFrameFailed
        RemoveHandler browser.PrintComplete, AddressOf browser_PrintComplete
        RemoveHandler browser.PrintFailed, AddressOf browser_PrintFailed
        RemoveHandler browser.ResponsiveChanged, AddressOf browser_ResponsiveChanged
        RemoveHandler browser.ShowContextMenu, AddressOf browser_ShowContextMenu
        RemoveHandler browser.ShowCreatedWebView, AddressOf browser_ShowCreatedWebView
        RemoveHandler browser.ShowJavascriptDialog, AddressOf browser_ShowJavascriptDialog
        RemoveHandler browser.ShowPageInfo, AddressOf Me.WebControl1_ShowPageInfo
        RemoveHandler browser.TargetURLChanged, AddressOf browser_TargetURLChanged
        RemoveHandler browser.TitleChanged, AddressOf browser_TitleChanged
        RemoveHandler browser.WindowClose, AddressOf browser_WindowClose

        ' A single index walks both icon arrays together.
        For i As Integer = _loadingicons.Length - 1 To 0 Step -1
            _loadingicons(i).Dispose()
            _findingicons(i).Dispose()
        Next

        mainapi1.Dispose()
        histapi1.Dispose()
        favapi1.Dispose()
        devapi1.Dispose()
        topsiteapi1.Dispose()
        extensionapi1.Dispose()
        windowapi1.Dispose()
        notiapi1.Dispose()

        ' Disposing a child control removes it from Controls, which shifts the later indexes.
        ' Walking from the end keeps every remaining index valid.
        For i As Integer = ExtensionsPanel.Controls.Count - 1 To 0 Step -1
            ExtensionsPanel.Controls(i).Dispose()
        Next

        For i As Integer = favbar.Controls.Count - 1 To 0 Step -1
            favbar.Controls(i).Dispose()
        Next
    End Sub

    Private Sub NewTab_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The data path is set before the navigation below, so the first load already uses it.
        MainSession.DataPath = AppSettings.AddonBasePath & "\data"
        AllFavContext.Renderer = New ABRenderer
        BrowserContext.Renderer = New ABRenderer
        UpdateColors()
        GetExtensions()
        RefreshFavs(True)
        browser.Source = Awesomium.Core.Utilities.ToUri(starturl)
        browser.Focus()
        ' Example: if 50,000,000 was passed in and the heap total is now 62,000,000 bytes,
        ' MemorySize becomes 12,000,000.
        MemorySize = GC.GetTotalMemory(False) - MemorySize
    End Sub

    Private Sub NewTab_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Using bg As New SolidBrush(AppSettings.TabColor)
            ' Fills the top 59 pixels of the control with the tab color.
            e.Graphics.FillRectangle(bg, New Rectangle(0, 0, Width, 59))
        End Using
        Try
            ' If the contrast color for the tab color is white, the pen uses AvgColor of the tab
            ' color alone. Otherwise it averages the tab color with DimGray.
            Using seppen As Object = IIf(ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255), New Pen(AvgColor(AppSettings.TabColor)), New Pen(AvgColor(AppSettings.TabColor, Color.DimGray)))
                ' The two lines leave a gap under the tab. Example: a tab at X 100 with width 150
                ' gets lines from 0 to 134 and from 284 to Width.
                e.Graphics.DrawLine(seppen, New Point(0, 0), New Point(mytabitem.Location.X + 34, 0))
                e.Graphics.DrawLine(seppen, New Point(mytabitem.Location.X + mytabitem.Width + 34, 0), New Point(Width, 0))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Favorites are joined with "|" and no trailing separator, so a, b, c becomes "a|b|c". An
    ''' empty list writes an empty file.
    ''' </summary>
    Public Sub ExportFavorites()
        Dim r As String = ""
        For i = 0 To AppSettings.Favorites.Count - 1
            r &= AppSettings.Favorites(i)
            If Not i = AppSettings.Favorites.Count - 1 Then
                r &= "|"
            End If
        Next
        Dim sd As New SaveFileDialog
        sd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        sd.Filter = "MelvaTra Favorites File (*.abfavs)|*.abfavs"
        ' Any result other than Cancel writes the file and notifies the user.
        If Not sd.ShowDialog = DialogResult.Cancel Then
            System.IO.File.WriteAllText(sd.FileName, r)
            MainForm.NotifyUser("Favorites exported succesfully!", My.Resources.save, Nothing, "", Nothing)
        End If
        sd.Dispose()
    End Sub

End Class
