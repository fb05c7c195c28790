' Stand-in for Awesomium, a Chromium-based renderer for .NET that no package registry serves.
' It has no HTML or JavaScript engine. WebControl keeps the documents it is given in its own
' back/forward history, raises the page events from the message loop, as a renderer does, and
' paints the address and title plainly.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.IO
Imports Awesomium.Core

Namespace Awesomium.Windows.Forms

    ''' <summary>
    ''' The control goes live when its handle is created. A document set before then (for example by
    ''' a designer) is kept and loaded from the message loop right after, unless another one is set
    ''' first. Once live, a document set is loaded from the message loop; of several set before then,
    ''' the last one loads.
    ''' </summary>
    Public Class WebControl
        Inherits Control
        Implements IWebView

        ' Each entry is an address and the HTML given for it (Nothing when it came from Source).
        Private ReadOnly _history As New List(Of Tuple(Of Uri, String))
        Private _index As Integer = -1
        Private _pending As Tuple(Of Uri, String, Boolean)
        Private _source As Uri
        Private _title As String = ""
        Private _isLive, _isLoading, _isDocumentReady As Boolean

        Public Event AddressChanged(sender As Object, e As UrlEventArgs)
        Public Event TargetURLChanged(sender As Object, e As UrlEventArgs)
        Public Event TitleChanged(sender As Object, e As TitleChangedEventArgs)
        Public Event LoadingFrameComplete(sender As Object, e As FrameEventArgs)
        Public Event LoadingFrameFailed(sender As Object, e As LoadingFrameFailedEventArgs)
        Public Event Crashed(sender As Object, e As CrashedEventArgs)
        Public Event ResponsiveChanged(sender As Object, e As ResponsiveChangedEventArgs)
        Public Event ConsoleMessage(sender As Object, e As ConsoleMessageEventArgs)
        Public Event ShowCreatedWebView(sender As Object, e As ShowCreatedWebViewEventArgs)
        Public Event ShowJavascriptDialog(sender As Object, e As JavascriptDialogEventArgs)
        Public Event WindowClose(sender As Object, e As WindowCloseEventArgs)
        Public Event ShowPageInfo(sender As Object, e As PageInfoEventArgs)
        Public Event PrintComplete(sender As Object, e As PrintCompleteEventArgs)
        Public Event PrintFailed(sender As Object, e As PrintOperationEventArgs)
        Public Event CertificateError(sender As Object, e As CertificateErrorEventArgs)
        Public Event ShowContextMenu(sender As Object, e As ContextMenuEventArgs)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Zoom As Integer = 100
        Public Property IsSourceView As Boolean
        Public Property NavigationInfo As NavigationInfo
        Public Property ViewType As WebViewType
        Public Property SynchronousMessageTimeout As Integer

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                If value IsNot Nothing Then Open(value, Nothing, True)
            End Set
        End Property

        Public ReadOnly Property Title As String
            Get
                Return _title
            End Get
        End Property

        Public ReadOnly Property IsLive As Boolean
            Get
                Return _isLive
            End Get
        End Property

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return _isLoading
            End Get
        End Property

        Public ReadOnly Property IsDocumentReady As Boolean
            Get
                Return _isDocumentReady
            End Get
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return _index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return _index < _history.Count - 1
            End Get
        End Property

        ' Pages are painted in this process.
        Public ReadOnly Property RenderProcess As Process
            Get
                Return Process.GetCurrentProcess()
            End Get
        End Property

        Public Sub LoadHTML(html As String)
            Open(New Uri("data:text/html;charset=utf-8," & Uri.EscapeDataString(html)), html, True)
        End Sub

        Public Sub GoBack()
            If CanGoBack Then
                _index -= 1
                Open(_history(_index).Item1, _history(_index).Item2, False)
            End If
        End Sub

        Public Sub GoForward()
            If CanGoForward Then
                _index += 1
                Open(_history(_index).Item1, _history(_index).Item2, False)
            End If
        End Sub

        Public Sub Reload(ignoreCache As Boolean)
            If _index >= 0 Then Open(_history(_index).Item1, _history(_index).Item2, False)
        End Sub

        Public Sub [Stop]()
            _isLoading = False
        End Sub

        ' There is no script engine: scripts run nothing and give undefined.
        Public Sub ExecuteJavascript(javascript As String)
        End Sub

        Public Function ExecuteJavascriptWithResult(javascript As String) As JSValue
            Return Nothing
        End Function

        Public Function CreateGlobalJavascriptObject(name As String) As JSObject
            Return New JSObject
        End Function

        ' The painted page has no selection, no editable text and no images.
        Public Sub Copy()
        End Sub

        Public Sub Cut()
        End Sub

        Public Sub Paste()
        End Sub

        Public Sub SelectAll()
        End Sub

        Public Function SaveImageAt(x As Integer, y As Integer) As Boolean
            Return False
        End Function

        Public Sub ReduceMemoryUsage()
        End Sub

        ''' <summary>Raises ShowPageInfo; without a connection only plain http is known to be unauthenticated.</summary>
        Public Sub RequestPageInfo()
            Dim status As SecurityStatus = If(_source IsNot Nothing AndAlso _source.Scheme = Uri.UriSchemeHttp, SecurityStatus.Unauthenticated, SecurityStatus.Unknown)
            RaiseEvent ShowPageInfo(Me, New PageInfoEventArgs(New PageInfo(status, ContentStatusFlags.Normal, "")))
        End Sub

        ''' <summary>Writes the painted page as printN.png into the folder, then raises PrintComplete with its path.</summary>
        Public Sub PrintToFile(outputDirectory As String, config As PrintConfig)
            Try
                Dim n As Integer = 0
                Dim file As String
                Do
                    n += 1
                    file = Path.Combine(outputDirectory, "print" & n & ".png")
                Loop While IO.File.Exists(file)
                StandInPage.SavePng(file, Width, Height, _source, _title)
                RaiseEvent PrintComplete(Me, New PrintCompleteEventArgs({file}))
            Catch ex As Exception
                RaiseEvent PrintFailed(Me, New PrintOperationEventArgs)
            End Try
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _isLive Then Return
            _isLive = True
            If _pending IsNot Nothing Then BeginInvoke(New MethodInvoker(AddressOf OpenPending))
        End Sub

        Private Sub OpenPending()
            If _pending Is Nothing Then Return
            Dim p = _pending
            _pending = Nothing
            LoadNow(p.Item1, p.Item2, p.Item3)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            StandInPage.Draw(e.Graphics, ClientRectangle, _source, _title, Font, ForeColor)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' Loads a document: a local file that does not exist raises LoadingFrameFailed; anything else
        ''' raises AddressChanged, TitleChanged and LoadingFrameComplete. record adds it to the history.
        ''' </summary>
        Private Sub Open(address As Uri, html As String, record As Boolean)
            ' Under Mono a "file:///" & "/some/dir" address keeps the local form "file:///some/dir".
            If address.IsFile AndAlso address.Host <> "" AndAlso Path.DirectorySeparatorChar = "/"c Then address = New Uri("file://" & StandInPage.LocalPath(address))
            _source = address
            _pending = Tuple.Create(address, html, record)
            If _isLive Then BeginInvoke(New MethodInvoker(AddressOf OpenPending))
        End Sub

        Private Sub LoadNow(address As Uri, html As String, record As Boolean)
            Dim file As String = StandInPage.LocalPath(address)
            If html Is Nothing AndAlso file IsNot Nothing AndAlso Not (IO.File.Exists(file) OrElse Directory.Exists(file)) Then
                _isLoading = False
                _isDocumentReady = False
                RaiseEvent LoadingFrameFailed(Me, New LoadingFrameFailedEventArgs(NetError.FILE_NOT_FOUND))
                Return
            End If
            If record Then
                _history.RemoveRange(_index + 1, _history.Count - _index - 1)
                _history.Add(Tuple.Create(address, html))
                _index = _history.Count - 1
            End If
            _isLoading = True
            _isDocumentReady = False
            RaiseEvent AddressChanged(Me, New UrlEventArgs(address))
            _title = StandInPage.TitleOf(address, html)
            RaiseEvent TitleChanged(Me, New TitleChangedEventArgs(_title))
            _isLoading = False
            _isDocumentReady = True
            Invalidate()
            RaiseEvent LoadingFrameComplete(Me, New FrameEventArgs(True))
        End Sub
    End Class

    Public Class WebSessionProvider
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property DataPath As String
        Public Property Preferences As WebPreferences
        Public ReadOnly Property Views As New List(Of IWebView)
    End Class

End Namespace
