' Stand-in for Awesomium, a Chromium-based renderer for .NET that no package registry serves.
' It has no HTML or JavaScript engine: it keeps the state the program gives it (addresses,
' titles, sessions) and raises the events the program handles. This file holds the core types.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

Namespace Awesomium.Core

    Public NotInheritable Class WebCore
        Private Shared _isInitialized As Boolean
        Private Shared _isShuttingDown As Boolean

        Public Shared Event Initialized(sender As Object, e As EventArgs)

        Public Shared ReadOnly Property IsInitialized As Boolean
            Get
                Return _isInitialized
            End Get
        End Property

        Public Shared ReadOnly Property IsShuttingDown As Boolean
            Get
                Return _isShuttingDown
            End Get
        End Property

        Public Shared Property ResourceInterceptor As IResourceInterceptor
        Public Shared ReadOnly Property Sessions As New WebSessionCollection
        Public Shared ReadOnly Property Downloads As New DownloadCollection

        Public Shared Sub Initialize(config As WebConfig)
            _isInitialized = True
            _isShuttingDown = False
            RaiseEvent Initialized(Nothing, EventArgs.Empty)
        End Sub

        Public Shared Sub Shutdown()
            _isShuttingDown = True
            _isInitialized = False
        End Sub

        Public Shared Function CreateWebView(width As Integer, height As Integer) As WebView
            Return New WebView(width, height)
        End Function

        ' Views are never left unwrapped here, so there is nothing to destroy.
        Public Shared Sub DestroyUnwrappedViews()
        End Sub
    End Class

    Public Class WebConfig
        Public Property ReduceMemoryUsageOnNavigation As Boolean
        Public Property RemoteDebuggingPort As Integer
        Public Property LogLevel As LogLevel
        Public Property LogPath As String
        Public Property UserAgent As String
        Public Property UserScript As String
    End Class

    Public Class WebPreferences
        Public Sub New(smart As Boolean)
        End Sub

        Public Property CanScriptsAccessClipboard As Boolean
        Public Property Databases As Boolean
        Public Property EnableGPUAcceleration As Boolean
        Public Property FileAccessFromFileURL As Boolean
        Public Property SmoothScrolling As Boolean
        Public Property UniversalAccessFromFileURL As Boolean
        Public Property WebGL As Boolean
        Public Property CustomCSS As String
    End Class

    ''' <summary>One session per data folder; WebCore.Sessions(path) makes it on first use.</summary>
    Public Class WebSessionCollection
        Private ReadOnly _byPath As New Dictionary(Of String, WebSession)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(path As String) As WebSession
            Get
                If Not _byPath.ContainsKey(path) Then _byPath(path) = New WebSession(path)
                Return _byPath(path)
            End Get
        End Property

        Friend Sub Remove(path As String)
            _byPath.Remove(path)
        End Sub
    End Class

    ''' <summary>A session's data folder holds a Cache folder and the Cookies files.</summary>
    Public Class WebSession
        Implements IDisposable

        Public ReadOnly Property DataPath As String

        Friend Sub New(path As String)
            DataPath = path
        End Sub

        Public Sub ClearCache()
            Dim folder As String = Path.Combine(DataPath, "Cache")
            If Directory.Exists(folder) Then
                For Each f As String In Directory.GetFiles(folder, "*", SearchOption.AllDirectories)
                    File.Delete(f)
                Next
            End If
        End Sub

        Public Sub ClearCookies()
            If Directory.Exists(DataPath) Then
                For Each f As String In Directory.GetFiles(DataPath, "Cookies*")
                    File.Delete(f)
                Next
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            WebCore.Sessions.Remove(DataPath)
        End Sub
    End Class

    Public Class DownloadCollection
        ' The stand-in downloads nothing, so there are no finished downloads to clear.
        Public Sub ClearNonActive()
        End Sub
    End Class

    ''' <summary>An off-screen view: setting Source loads at once and raises LoadingFrameComplete.</summary>
    Public Class WebView
        Private _source As Uri
        Friend Title As String

        Public Event LoadingFrameComplete(sender As Object, e As FrameEventArgs)

        Public ReadOnly Property Surface As BitmapSurface

        Friend Sub New(width As Integer, height As Integer)
            Surface = New BitmapSurface(Me, width, height)
        End Sub

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                _source = value
                Title = StandInPage.TitleOf(value, Nothing)
                RaiseEvent LoadingFrameComplete(Me, New FrameEventArgs(True))
            End Set
        End Property

        ' Loading ends inside the Source setter.
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class BitmapSurface
        Private ReadOnly _view As WebView
        Private ReadOnly _width, _height As Integer

        Friend Sub New(view As WebView, width As Integer, height As Integer)
            _view = view
            _width = width
            _height = height
        End Sub

        Public Sub SaveToPNG(path As String)
            StandInPage.SavePng(path, _width, _height, _view.Source, _view.Title)
        End Sub
    End Class

    ''' <summary>A view of a page; WebControl is one.</summary>
    Public Interface IWebView
    End Interface

    Public Interface IResourceInterceptor
        Function OnFilterNavigation(request As NavigationRequest) As Boolean
        Function OnRequest(request As ResourceRequest) As ResourceResponse
    End Interface

    Public Class NavigationRequest
        Public ReadOnly Property Url As Uri

        Public Sub New(url As Uri)
            Me.Url = url
        End Sub
    End Class

    Public Class ResourceRequest
    End Class

    Public Class ResourceResponse
    End Class

    Public NotInheritable Class Utilities
        ''' <summary>The address as a Uri, or Nothing when the text is no absolute address.</summary>
        Public Shared Function ToUri(url As String) As Uri
            Dim result As Uri = Nothing
            Uri.TryCreate(url, UriKind.Absolute, result)
            Return result
        End Function
    End Class

    Public Class PrintConfig
        Public Shared ReadOnly Property [Default] As New PrintConfig
    End Class

    ''' <summary>What the stand-in knows of a page: its title, and a plain picture of address and title.</summary>
    Friend NotInheritable Class StandInPage

        ''' <summary>The local path of a file address, else Nothing.</summary>
        Friend Shared Function LocalPath(address As Uri) As String
            If Not address.IsFile Then Return Nothing
            ' Under Mono "file:///" & "/some/dir" reads as the share "some"; this gives "/some/dir".
            If Path.DirectorySeparatorChar = "/"c AndAlso address.Host <> "" Then Return "/" & address.Host & Uri.UnescapeDataString(address.AbsolutePath)
            Return address.LocalPath
        End Function

        ''' <summary>The &lt;title&gt; of the HTML given or of the local file read, else the address.</summary>
        Friend Shared Function TitleOf(address As Uri, html As String) As String
            Dim file As String = LocalPath(address)
            If html Is Nothing AndAlso file IsNot Nothing AndAlso IO.File.Exists(file) Then
                Try
                    html = IO.File.ReadAllText(file)
                Catch ex As Exception
                End Try
            End If
            If html IsNot Nothing Then
                Dim m As Match = Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success AndAlso m.Groups(1).Value.Trim <> "" Then Return WebUtility.HtmlDecode(m.Groups(1).Value.Trim)
            End If
            Return address.ToString
        End Function

        Friend Shared Sub Draw(g As Graphics, bounds As Rectangle, address As Uri, title As String, font As Font, color As Color)
            Using b As New SolidBrush(color)
                g.DrawString(String.Concat(title, Environment.NewLine, address), font, b, bounds)
            End Using
        End Sub

        Friend Shared Sub SavePng(file As String, width As Integer, height As Integer, address As Uri, title As String)
            Using bmp As New Bitmap(width, height), g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(g, New Rectangle(0, 0, width, height), address, title, SystemFonts.DefaultFont, Color.Black)
                bmp.Save(file, Imaging.ImageFormat.Png)
            End Using
        End Sub
    End Class

End Namespace
