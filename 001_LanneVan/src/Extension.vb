' Builds a toolbar button for one browser extension stored in its own folder under the add-on base
' path. The constructor reads that folder's info.txt to get the name, description, icon, kind and
' popup size, then loads script.js or bg-script.js depending on the kind, and reads or creates
' visible.txt. It subscribes to the tab's BrowserDone event so the background script runs after
' each page load. Clicking runs the background script, then either injects script.js or opens the
' popup form. Disposing unsubscribes from the tab.
Imports System.ComponentModel
Public Class Extension

    Inherits ExButton


#Region "Declarations"
    ''' <summary>
    ''' mypath is the extension's folder name relative to extensionpath, and every file is addressed
    ''' as extensionpath &amp; mypath &amp; "\file".
    ''' </summary>
    Public mypath As String = "", myimg As Bitmap, myscript As String, myinfo As String
    Public mysettings As Array
    Public mypermissions As Array, mytype As ExtType, mywidth As Integer, myheight As Integer, myishidden As Boolean
    Public WithEvents mytab As NewTab
    Public buwidth As Integer, buheight As Integer, infostr As String
    Public extensionpath As String = AppSettings.AddonBasePath & "\extensions\"

    ''' <summary>
    ''' isRunningBGScript starts True and is the only gate on the background script besides
    ''' visibility.
    ''' </summary>
    Public BackgroundScript As String, isRunningBGScript As Boolean = True

    ''' <summary>
    ''' Handles BrowserDone and is also called from Run; it needs visible.txt to exist, which the
    ''' constructor guarantees by creating it.
    ''' </summary>
    Public Sub RunBackgroundScript()
        If IsHidden = False Then
            ' Only the exact text "show" passes here, while the constructor hides on any text
            ' starting with "hide", case-insensitively.
            If (System.IO.File.ReadAllText(extensionpath & mypath & "\visible.txt") = "show") Then
                If (isRunningBGScript = True) Then

                    ' Loads bg-script.js lazily when nothing is cached, so JSInject and PopUp
                    ' extensions that ship a background script still get it; without the file the
                    ' method returns quietly.
                    If String.IsNullOrWhiteSpace(BackgroundScript) Or BackgroundScript = Nothing Then
                        If System.IO.File.Exists(extensionpath & mypath & "\bg-script.js") Then
                            Try
                                BackgroundScript = System.IO.File.ReadAllText(extensionpath & mypath & "\bg-script.js")
                            Catch ex As Exception

                            End Try
                        Else
                            Exit Sub
                        End If
                    End If
                    Try
                        If mytab.browser.IsDocumentReady Then
                            mytab.browser.ExecuteJavascript(BackgroundScript)
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Designer constructor, which leaves no tab attached.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        mypath = ""
    End Sub

    ''' <summary>
    ''' Name starts as the folder path and is replaced by the first line of info.txt; a blank path
    ''' returns before a tab is hooked.
    ''' </summary>
    Public Sub New(ByVal path As String, ByVal tab As NewTab)
        InitializeComponent()

        Name = path
        Me.IsHidden = False
        Try
            If String.IsNullOrWhiteSpace(path) Then Exit Sub
            mypath = path

            mytab = tab
            ' Removed again in Extension_Disposed so the tab stops calling into a disposed button.
            AddHandler mytab.BrowserDone, AddressOf RunBackgroundScript

            Dim x = 0
            Try
                infostr = System.IO.File.ReadAllText(extensionpath & mypath & "\info.txt")
                Dim vars As String() = System.IO.File.ReadAllLines(extensionpath & mypath & "\info.txt")
                For x = 0 To vars.Length - 1
                    Select Case x
                        Case 0
                            Me.Name = vars(x)
                            Continue For
                        Case 1
                            myinfo = vars(x)
                            Continue For
                        Case 2
                            Try
                                ' The icon is scaled to 20x20 to fit inside the 30x30 button set
                                ' further down.
                                myimg = Functions.ResizeImage(Functions.ImageFromFile(extensionpath & mypath & "\" & vars(x)), New Drawing.Size(20, 20), True)
                                Me.Image = myimg
                            Catch ex As System.IO.FileNotFoundException

                                If AppSettings.ShowExtensionErrors AndAlso Not AppSettings.ExtensionErrorsYet Then
                                    ' The shown name is the last path segment in proper case, e.g.
                                    ' "addons\color picker" gives "Color Picker"; with no
                                    ' backslash, LastIndexOf returns -1 and the whole path is
                                    ' used.
                                    MainForm.NotifyUser("Extension """ & StrConv(mypath.ToString().Substring(mypath.LastIndexOf("\") + 1), vbProperCase) & """ could not be loaded!", My.Resources.puzzle, AddressOf NeverShowErrors, "Don't show again", Nothing)

                                End If
                                Me.Image = My.Resources.MelvaTra
                            End Try
                            Continue For

                        Case 3
                            ' "popup" is tested first, so "popup js" gives PopUp, "JS inject"
                            ' gives JSInject, and any text containing neither gives UserScript.
                            ExtensionType = IIf(vars(x).ToLower.Contains("popup"), ExtType.PopUp, IIf(vars(x).ToLower.Contains("js"), ExtType.JSInject, ExtType.UserScript))
                            Continue For
                        Case 4

                        Case Else
                            Continue For
                    End Select
                    If ExtensionType = ExtType.PopUp Then
                        Dim qwerty As String = vars(x)
                        Dim colon() As Char = {","c}
                        Dim wdimensions As Array = qwerty.Split(colon)
                        Me.BackUpWidth = wdimensions(0)
                        Me.BackUpHeight = wdimensions(1)
                    End If
                Next
            Catch ex As System.IO.FileNotFoundException

                If AppSettings.ShowExtensionErrors AndAlso Not AppSettings.ExtensionErrorsYet Then

                    MainForm.NotifyUser("Extension """ & StrConv(mypath.ToString().Substring(mypath.LastIndexOf("\") + 1), vbProperCase) & """ could not be loaded!", My.Resources.puzzle, AddressOf NeverShowErrors, "Don't show again", Nothing)
                    Me.Dispose()
                End If
                ' A missing info.txt or icon-independent file leaves the button as a hidden
                ' JSInject entry with an empty script and the fallback image.
                Info = ""
                Script = ""
                Me.Image = My.Resources.MelvaTra
                ExtensionType = ExtType.JSInject '' this needs to be done to differentiate, also for working set releasing
                Me.IsHidden = True
                Exit Sub
            Catch ex As IndexOutOfRangeException
                IsHidden = True
                Exit Sub
            End Try

            ' A kind whose required script file is missing is hidden rather than left clickable.
            If ExtensionType = ExtType.JSInject Then '' it's a script
                If IO.File.Exists(extensionpath & mypath & "\script.js") Then
                    Script = System.IO.File.ReadAllText(extensionpath & mypath & "\script.js")
                Else
                    IsHidden = True
                End If
            End If
            If ExtensionType = ExtType.UserScript Then
                If IO.File.Exists(extensionpath & mypath & "\bg-script.js") Then
                    BackgroundScript = System.IO.File.ReadAllText(extensionpath & mypath & "\bg-script.js")
                Else
                    IsHidden = True
                End If
            End If
            Me.Size = New Drawing.Size(30, 30)
            Me.ScaleImageDown = True
            Me.IsExtension = True
            Me.Margin = New Padding(0, 0, 0, 0)
            If (System.IO.File.Exists(extensionpath & mypath & "\visible.txt")) Then
                If (System.IO.File.ReadAllText(extensionpath & mypath & "\visible.txt").ToLower.StartsWith("hide")) Then
                    Me.IsHidden = True
                Else
                    Me.IsHidden = False
                End If
            Else
                ' A missing visible.txt is created as "show", so new extensions start visible.
                System.IO.File.WriteAllText(extensionpath & mypath & "\visible.txt", "show")
                Me.IsHidden = False
            End If
        Catch ex As Exception
            IsHidden = True

            Console.WriteLine(Name & ":" & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' BackUpWidth and BackUpHeight hold the popup size read from info.txt; PopupWidth and
    ''' PopupHeight are separate fields not set in this class.
    ''' </summary>
    Public Property BackUpWidth() As Integer
        Get
            Return buwidth
        End Get
        Set(ByVal value As Integer)
            buwidth = value
        End Set
    End Property
    Public Property BackUpHeight() As Integer
        Get
            Return buheight
        End Get
        Set(ByVal value As Integer)
            buheight = value
        End Set
    End Property
    Public Property Info() As String
        Get
            Return myinfo
        End Get
        Set(ByVal value As String)
            myinfo = value
        End Set
    End Property
    Public Property PopupWidth() As Integer
        Get
            Return mywidth
        End Get
        Set(ByVal value As Integer)
            mywidth = value
        End Set
    End Property
    Public Property PopupHeight() As Integer
        Get
            Return myheight
        End Get
        Set(ByVal value As Integer)
            myheight = value
        End Set
    End Property
    Public Property Script() As String
        Get
            Return myscript
        End Get
        Set(ByVal value As String)
            myscript = value
        End Set
    End Property
    Public Property Settings() As Array
        Get
            Return mysettings
        End Get
        Set(ByVal value As Array)
            mysettings = value
        End Set
    End Property
    Public Property Permissions() As Array
        Get
            Return mypermissions
        End Get
        Set(ByVal value As Array)
            mypermissions = value
        End Set
    End Property
    ''' <summary>
    ''' PopUp opens the extension form on click, JSInject injects script.js on click, and UserScript
    ''' relies on bg-script.js running after each page load.
    ''' </summary>
    Enum ExtType
        PopUp
        JSInject
        UserScript
    End Enum
    Public Property ExtensionType() As ExtType
        Get
            Return mytype
        End Get
        Set(ByVal value As ExtType)
            mytype = value
        End Set
    End Property
    Public Property IsHidden() As Boolean
        Get
            Return myishidden
        End Get
        Set(ByVal value As Boolean)
            myishidden = value
        End Set
    End Property
#End Region

    Private Sub Extension_Click(sender As Object, e As EventArgs) Handles Me.Click
        Run()
    End Sub
    ''' <summary>
    ''' The background script always goes first; the click action by kind runs only while the button
    ''' is visible.
    ''' </summary>
    Public Sub Run()
        RunBackgroundScript()
        If Me.Visible Then
            If ExtensionType = ExtType.JSInject Then
                RunScript()
            ElseIf ExtensionType = ExtType.PopUp Then

                ' The owning MainForm is reached through the tab's inner control, and its
                ' ExtensionForm receives both this button and the tab.
                CType(mytab.mytab.ParentForm, MainForm).ExtensionForm.ShowExtension(Me, mytab)

            End If
        End If
    End Sub
    ''' <summary>
    ''' script.js is reread on every run, so edits take effect without reloading the extension.
    ''' </summary>
    Public Sub RunScript()

        Script = System.IO.File.ReadAllText(extensionpath & mypath & "\script.js")

        If mytab.browser.IsLoading Then
            ' Keeps the UI responsive while waiting: messages are pumped and the thread sleeps 100
            ' ms per pass until the page stops loading.
            While mytab.browser.IsLoading
                Application.DoEvents()
                Try
                    System.Threading.Thread.Sleep(100)
                Catch ex1 As System.InvalidOperationException
                End Try
            End While
        End If
        mytab.browser.ExecuteJavascript(Script)
    End Sub
    ''' <summary>
    ''' Callback for the "Don't show again" button in the load-error notice; the setting is saved so
    ''' it persists.
    ''' </summary>
    Sub NeverShowErrors()
        AppSettings.ShowExtensionErrors = False
        AppSettings.Save()
    End Sub

    Private Sub Extension_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If mytab IsNot Nothing Then
            RemoveHandler mytab.BrowserDone, AddressOf RunBackgroundScript
        End If
        Try
            ' myimg stays Nothing when the icon failed to load, and the empty Catch absorbs the
            ' resulting exception.
            myimg.Dispose()
        Catch
        End Try
        GC.Collect()
    End Sub

End Class
