Imports AppWindow.AeroNonClientButtons.AeroNonClientButtons
Imports Awesomium.Windows.Forms

''' <summary>
''' The page appwin.exe shows for an app name: its info.txt says "file" (app.html beside it) or
''' holds a URL; an app without info.txt gets the new tab page. Names come with %20 for spaces.
''' </summary>
<Collection("MelvaTra_Config")>
Public Class AppWinTests
    Private ReadOnly AppsDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "AppData", "Local", "MelvaTra_Config", "apps")

    Private Function PageOf(appName As String, info As String) As Uri
        Dim dir As String = Path.Combine(AppsDir, "AppWin Test")
        If info IsNot Nothing Then
            Directory.CreateDirectory(dir)
            File.WriteAllText(Path.Combine(dir, "info.txt"), info)
        End If
        Try
            Using win As New AppWin(appName)
                Assert.Equal("AppWin Test", win.Text)
                Return win.Controls.OfType(Of WebControl)().Single().Source
            End Using
        Finally
            If Directory.Exists(dir) Then Directory.Delete(dir, True)
        End Try
    End Function

    <Fact>
    Public Sub FileAppShowsItsAppHtml()
        Dim page As Uri = PageOf("AppWin%20Test", "file")
        Assert.True(page.IsFile)
        Assert.Equal(Path.Combine(AppsDir, "AppWin Test", "app.html"), page.LocalPath)
    End Sub

    <Fact>
    Public Sub UrlAppShowsItsUrl()
        Assert.Equal(New Uri("http://example.com/app"), PageOf("AppWin%20Test", "http://example.com/app"))
    End Sub

    <Fact>
    Public Sub MissingAppShowsTheNewTabPage()
        Assert.Equal(Path.Combine(Application.StartupPath, "newtab", "newtab.html"), PageOf("AppWin%20Test", Nothing).LocalPath)
    End Sub
End Class
