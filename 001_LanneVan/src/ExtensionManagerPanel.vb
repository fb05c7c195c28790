''' <summary>
''' One row of the Extensions window. Enable and Disable write visible.txt the way the JS
''' extensions.enable/disable API does, then rebuild every tab's extension bar.
''' </summary>
Public Class ExtensionManagerPanel
    Public ExtensionPath As String = ""
    Public myfolder As String

    Public Sub New(ByVal folderName As String, ByVal owner As Extensions, ByVal enabled As Boolean)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myfolder = folderName
        If enabled Then
            Disable.BringToFront()
        Else
            Enable.BringToFront()
        End If
    End Sub

    Private Sub ExtensionManagerPanel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

    Private Sub Enable_Click(sender As Object, e As EventArgs) Handles Enable.Click
        IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & myfolder & "\visible.txt", "show")
        Disable.BringToFront()
        status.Text = "Enabled!"
        RefreshTabs()
    End Sub

    Private Sub Disable_Click(sender As Object, e As EventArgs) Handles Disable.Click
        IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & myfolder & "\visible.txt", "hide")
        Enable.BringToFront()
        status.Text = "Disabled!"
        RefreshTabs()
    End Sub

    Sub RefreshTabs()
        Try
            For Each tabItem As Tab In MainForm.GetMainformHook.TabControl1.Tabs
                DirectCast(tabItem.AttachedControl, NewTab).GetExtensions()
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
