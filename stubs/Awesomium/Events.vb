' Stand-in for Awesomium, a Chromium-based renderer for .NET that no package registry serves.
' It has no HTML or JavaScript engine. This file holds the event data and enums the program reads.

Namespace Awesomium.Core

    Public Class UrlEventArgs
        Inherits EventArgs
        Public ReadOnly Property Url As Uri

        Public Sub New(url As Uri)
            Me.Url = url
        End Sub
    End Class

    Public Class TitleChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Title As String

        Public Sub New(title As String)
            Me.Title = title
        End Sub
    End Class

    Public Class FrameEventArgs
        Inherits EventArgs
        Public ReadOnly Property IsMainFrame As Boolean

        Public Sub New(isMainFrame As Boolean)
            Me.IsMainFrame = isMainFrame
        End Sub
    End Class

    Public Class LoadingFrameFailedEventArgs
        Inherits EventArgs
        Public ReadOnly Property ErrorCode As NetError

        Public Sub New(errorCode As NetError)
            Me.ErrorCode = errorCode
        End Sub
    End Class

    Public Class CrashedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Status As TerminationStatus

        Public Sub New(status As TerminationStatus)
            Me.Status = status
        End Sub
    End Class

    Public Class ResponsiveChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property IsResponsive As Boolean

        Public Sub New(isResponsive As Boolean)
            Me.IsResponsive = isResponsive
        End Sub
    End Class

    Public Class ConsoleMessageEventArgs
        Inherits EventArgs
        Public ReadOnly Property Message As String
        Public ReadOnly Property Source As String
        Public ReadOnly Property LineNumber As Integer

        Public Sub New(message As String, source As String, lineNumber As Integer)
            Me.Message = message
            Me.Source = source
            Me.LineNumber = lineNumber
        End Sub
    End Class

    Public Class ShowCreatedWebViewEventArgs
        Inherits EventArgs
        Public ReadOnly Property IsPopup As Boolean
        Public ReadOnly Property TargetURL As Uri

        Public Sub New(isPopup As Boolean, targetURL As Uri)
            Me.IsPopup = isPopup
            Me.TargetURL = targetURL
        End Sub
    End Class

    Public Class JavascriptDialogEventArgs
        Inherits EventArgs
        Public ReadOnly Property DialogFlags As JSDialogFlags
        Public ReadOnly Property Message As String
        Public Property Handled As Boolean

        Public Sub New(dialogFlags As JSDialogFlags, message As String)
            Me.DialogFlags = dialogFlags
            Me.Message = message
        End Sub
    End Class

    Public Class WindowCloseEventArgs
        Inherits EventArgs
    End Class

    Public Class PageInfo
        Public ReadOnly Property SecurityStatus As SecurityStatus
        Public ReadOnly Property ContentStatus As ContentStatusFlags
        Public ReadOnly Property CertIssuer As String

        Public Sub New(securityStatus As SecurityStatus, contentStatus As ContentStatusFlags, certIssuer As String)
            Me.SecurityStatus = securityStatus
            Me.ContentStatus = contentStatus
            Me.CertIssuer = certIssuer
        End Sub
    End Class

    Public Class PageInfoEventArgs
        Inherits EventArgs
        Public ReadOnly Property Info As PageInfo

        Public Sub New(info As PageInfo)
            Me.Info = info
        End Sub
    End Class

    Public Class PrintOperationEventArgs
        Inherits EventArgs
    End Class

    Public Class PrintCompleteEventArgs
        Inherits EventArgs
        Public ReadOnly Property Files As String()

        Public Sub New(files As String())
            Me.Files = files
        End Sub
    End Class

    Public Class CertificateErrorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Url As Uri

        Public Sub New(url As Uri)
            Me.Url = url
        End Sub
    End Class

    Public Class WebContextMenuInfo
        Public Property HasLinkURL As Boolean
        Public Property HasSelection As Boolean
        Public Property LinkURL As Uri
        Public Property SourceURL As Uri
        Public Property SelectionText As String
        Public Property MediaType As MediaType
        Public Property MouseX As Integer
        Public Property MouseY As Integer
    End Class

    Public Class ContextMenuEventArgs
        Inherits EventArgs
        Public ReadOnly Property Info As WebContextMenuInfo
        Public Property Handled As Boolean

        Public Sub New(info As WebContextMenuInfo)
            Me.Info = info
        End Sub
    End Class

    Public Enum NavigationInfo
        None
        Always
    End Enum

    Public Enum WebViewType
        Offscreen
        Window
    End Enum

    Public Enum LogLevel
        Normal
    End Enum

    Public Enum TerminationStatus
        Crashed
        Killed
        Abnormal
    End Enum

    Public Enum SecurityStatus
        Unknown
        Unauthenticated
        AuthenticationBroken
        Authenticated
    End Enum

    <Flags>
    Public Enum ContentStatusFlags
        Normal = 0
        DisplayedInsecureContent = 1
        RanInsecureContent = 2
    End Enum

    <Flags>
    Public Enum JSDialogFlags
        None = 0
        HasPromptField = 1
        HasCancelButton = 2
    End Enum

    Public Enum MediaType
        None
        Image
    End Enum

    Public Enum MediaState
        None
    End Enum

    ''' <summary>Network error codes; the program builds the others from their numbers.</summary>
    Public Enum NetError
        FILE_NOT_FOUND = -6
    End Enum

End Namespace
