' A browser popup window that hosts an Awesomium WebControl beside an address box and buttons, and
' hands pages back to the main form. The constructor navigates to the given address. Address
' changes are mirrored into TextBox1, and pressing Enter there resolves the typed text into a
' direct address or a search. Windows opened by the page become main-form tabs or further Popup
' instances, depending on AppSettings.BlockPopups. Closing the popup shows and raises the main
' form again.
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Public Class Popup

    Sub New(ByVal url As String, Optional ByVal usecache As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()
        Try
            WebControl1.Source = New Uri(url)
        Catch ex As System.UriFormatException
            WebControl1.Source = New Uri("http://" & url)
        End Try
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub WebControl1_AddressChanged(ByVal sender As System.Object, ByVal e As Awesomium.Core.UrlEventArgs) Handles WebControl1.AddressChanged
        TextBox1.Text = WebControl1.Source.ToString
    End Sub

    Private Sub WebControl1_ConsoleMessage(ByVal sender As System.Object, ByVal e As Awesomium.Core.ConsoleMessageEventArgs) Handles WebControl1.ConsoleMessage
        ' Once shown, ExButton2 stays visible, because nothing in this class hides it again.
        If e.Message.Contains("melvatra") Then
            ExButton2.Visible = True
        End If
    End Sub

    Private Sub WebControl1_Crashed(ByVal sender As System.Object, ByVal e As Awesomium.Core.CrashedEventArgs) Handles WebControl1.Crashed
        MainForm.NotifyUser("A popup crashed and has been reloaded!", My.Resources.nuclear, Nothing, "", Nothing)
        WebControl1.Reload(True)
    End Sub

    Private Sub WebControl1_LoadingFrameComplete(ByVal sender As System.Object, ByVal e As Awesomium.Core.FrameEventArgs) Handles WebControl1.LoadingFrameComplete
        Me.Text = WebControl1.Title & " - MelvaTra"
    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim url As String = TextBox1.Text
        If e.KeyCode = Keys.Enter Then
            ' Matching uses plain substrings, so ".co" also matches ".com" and a space sends text
            ' down the address path. Text with none of these markers, such as "weather today",
            ' becomes a search URL; "example.com" falls through to the Else branch.
            If Not (url.Contains(" ") Or url.Contains(".com") Or url.Contains(".co") Or url.Contains(".ca") Or url.Contains(".tk") Or url.Contains(".net") Or url.Contains(".org") Or url.Contains(".gov") Or url.Contains(".edu") Or url.Contains(".mil") Or url.Contains(".us") Or url.Contains(".info") Or url.Contains(".tel") Or url.Contains(".travel") Or url.Contains(".k12") Or url.Contains(".sc") Or url.Contains("file:///") Or url.StartsWith("http://") Or url.StartsWith("https://") Or url.StartsWith("file:///")) Then
                Dim result = Functions.GoogleSearchURL(url, AppSettings.SearchEngine)
                WebControl1.Source = New Uri(result)
            ElseIf url.Contains("vb.net") Then ' just for the memes
                Dim result = Functions.GoogleSearchURL(url, AppSettings.SearchEngine)
                WebControl1.Source = New Uri(result)
            Else
                Try
                    WebControl1.Source = New Uri(url)
                Catch URIFORMATOEXCEPTION As System.UriFormatException
                    Try
                        WebControl1.Source = New Uri("http://" & url)
                    Catch URIFORMATOEXCEPTION2 As System.UriFormatException
                        WebControl1.Source = New Uri(Functions.GoogleSearchURL(url, AppSettings.SearchEngine))
                    End Try
                End Try
            End If
        End If
    End Sub


    Private Sub ExButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton1.Click
        ' Closing after handing the URL to a tab also raises FormClosed, which brings the main
        ' form forward.
        MainForm.GetMainformHook.TabControl1.AddTab(WebControl1.Source.ToString, True)
        Me.Close()
    End Sub

    Private Sub WebControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles WebControl1.Paint

    End Sub

    Private Sub WebControl1_ShowCreatedWebView(ByVal sender As System.Object, ByVal e As Awesomium.Core.ShowCreatedWebViewEventArgs) Handles WebControl1.ShowCreatedWebView
        ' Ordinary new windows open as main-form tabs. Popups either open another Popup, or
        ' produce a notification whose action calls ShowPopup with the target URL.
        If e.IsPopup = False Then
            MainForm.GetMainformHook.TabControl1.AddTab(e.TargetURL.ToString, True)
        Else
            If AppSettings.BlockPopups = False Then
                ShowPopup(e.TargetURL.ToString)
            Else
                MainForm.NotifyUserWithArgument("One or more popups have been blocked to go to " & e.TargetURL.Host, My.Resources.MelvaTra, AddressOf ShowPopup, e.TargetURL.ToString, "Show popup...", Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used directly and as the notification callback; each call creates a separate, independent
    ''' Popup window.
    ''' </summary>
    Sub ShowPopup(ByVal url As String)
        Dim p As New Popup(url)
        p.Show()
        p.BringToFront()
    End Sub
    Private Sub ExButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton2.Click
        MessageBox.ShowMessage("Extension APIs", "The MelvaTra Extension APIs are not available for popup windows!", My.Resources.code, Me, "OK", False, False)
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        ' Draws a one-pixel silver rule along the bottom edge of Panel2, spanning the form's
        ' width.
        e.Graphics.DrawLine(Pens.Silver, 0, Panel2.Height - 1, Me.Width, Panel2.Height - 1)
    End Sub

    Private Sub Popup_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Finds the main form by name among open forms, so this depends on that form's Name being
        ' "MainForm".
        Application.OpenForms("MainForm").Show()
        Application.OpenForms("MainForm").BringToFront()
    End Sub

    Private Sub Awesomium_Windows_Forms_WebControl_WindowClose(sender As Object, e As WindowCloseEventArgs) Handles WebControl1.WindowClose
        Me.Close()
    End Sub
End Class
