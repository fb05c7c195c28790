''' <summary>
''' One entry of the tab menu's recently closed tabs, made from a "title|url" entry of
''' MainForm.RecentTabURLs. It shows the title; a click opens the address in a new tab.
''' </summary>
Public Class RecentTabItem
    Inherits ToolStripMenuItem

    Public myurl As String

    Public Sub New(ByVal entry As String)
        MyBase.New()
        ' The address follows the last "|", so a title that holds "|" stays whole.
        Me.Text = entry.Substring(0, entry.LastIndexOf("|"))
        myurl = entry.Substring(entry.LastIndexOf("|") + 1)
    End Sub

    Private Sub RecentTabItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        MainForm.GetMainformHook.TabControl1.AddTab(myurl, True)
    End Sub
End Class
