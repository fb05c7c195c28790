Imports System.IO

''' <summary>
''' Lists the dashboard's top sites (AppSettings.TopSites, "title@url") with their thumbnails from
''' newtab\topsites\&lt;title&gt;.png, and removes the selected one.
''' </summary>
Public Class DashboardManager
    Private Sub DashboardManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetTopSites()
    End Sub

    Public Sub GetTopSites()
        ListView1.Items.Clear()
        ImageList1.Images.Clear()
        For Each site As String In AppSettings.TopSites
            Dim title As String = site.Split("@")(0)
            Dim item As New ListViewItem(title)
            item.Tag = site
            item.ToolTipText = site.Substring(site.IndexOf("@") + 1)
            ' A site whose snapshot failed has no thumbnail and is listed without one.
            If File.Exists(Application.StartupPath & "\newtab\topsites\" & title & ".png") Then
                ImageList1.Images.Add(site, Functions.ImageFromFile(Application.StartupPath & "\newtab\topsites\" & title & ".png"))
                item.ImageKey = site
            End If
            ListView1.Items.Add(item)
        Next
    End Sub

    Private Sub ExButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton1.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        AppSettings.TopSites.Remove(CStr(ListView1.SelectedItems(0).Tag))
        AppSettings.Save()
        GetTopSites()
    End Sub
End Class
