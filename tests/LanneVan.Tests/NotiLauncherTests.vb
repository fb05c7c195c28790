' Shows NotiLauncher over the real notifications.ini in the user's local app data folder. ListFor
' swaps the file's contents in for one run and puts the old contents back afterwards, deleting the
' file if it did not exist. Each case writes the content, shows the launcher, optionally presses
' the clear button (ExButton5), and reads every row as "date|text".
Imports NotiCenter

''' <summary>
''' The notification list of noticenter.exe: notifications.ini holds "text:date" entries split by
''' "|"; an entry without a colon is dated "Date Unknown"; an empty file shows one
''' "no notifications" row. Clear empties the file.
''' </summary>
<Collection("MelvaTra_Config")>
Public Class NotiLauncherTests
    Private ReadOnly IniFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "AppData", "Local", "MelvaTra_Config", "notifications.ini")

    Private Shared Function Rows(launcher As NotiLauncher) As String()
        ' Label1 holds the date and Label2 the text, so "Hello:Mon" becomes the row "Mon|Hello".
        Return launcher.notifications.Controls.OfType(Of NotificationItem)().Select(Function(n) n.Label1.Text & "|" & n.Label2.Text).ToArray()
    End Function

    Private Function ListFor(content As String, Optional clear As Boolean = False) As String()
        ' Nothing marks a file that did not exist, so the Finally block deletes it rather than
        ' writing an empty one.
        Dim before As String = If(File.Exists(IniFile), File.ReadAllText(IniFile), Nothing)
        Directory.CreateDirectory(Path.GetDirectoryName(IniFile))
        File.WriteAllText(IniFile, content)
        Try
            Using launcher As New NotiLauncher
                launcher.Show()
                If clear Then
                    launcher.ExButton5.PerformClick()
                    Assert.Equal("", File.ReadAllText(IniFile))
                End If
                ' Rows are read after the clear, so the clear case sees the refreshed list and not
                ' the entries it started with.
                Return Rows(launcher)
            End Using
        Finally
            If before Is Nothing Then File.Delete(IniFile) Else File.WriteAllText(IniFile, before)
        End Try
    End Function

    <Theory>
    <InlineData("Hello:Mon|Bye:Tue", "Mon|Hello", "Tue|Bye")>
    <InlineData("Hello:Mon|Bye", "Mon|Hello", "Date Unknown|Bye")>
    Public Sub EntriesBecomeRows(content As String, first As String, second As String)
        Assert.Equal({first, second}, ListFor(content))
    End Sub

    <Fact>
    Public Sub EmptyFileShowsTheNoNotificationsRow()
        ' The placeholder row is dated today.
        Assert.Equal({Date.Now.ToShortDateString() & "|You have recieved no notifications!"}, ListFor(""))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFileAndTheList()
        ' After the clear, only the placeholder row dated today is left.
        Assert.Equal({Date.Now.ToShortDateString() & "|You have recieved no notifications!"}, ListFor("Hello:Mon|Bye:Tue", clear:=True))
    End Sub
End Class
