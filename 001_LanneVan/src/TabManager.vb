''' <summary>
''' The Tab Center: one MockTab per open tab, with the preview of the tab under the mouse on the
''' right. Clicking a MockTab selects its tab and closes the centre.
''' </summary>
Public Class TabManager
    Public SelectedTab As Tab
    Private mytabcont As TabControl

    Public Sub New(ByVal tc As TabControl)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mytabcont = tc
        For Each t As Tab In tc.Tabs
            Dim mock As New MockTab(t, Me)
            FlowLayoutPanel1.Controls.Add(mock)
            ' A closed tab disposes itself, so its MockTab leaves the list with it.
            AddHandler t.Disposed, AddressOf TabDisposed
        Next
    End Sub

    Private Sub TabDisposed(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler DirectCast(sender, Tab).Disposed, AddressOf TabDisposed
        For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            If DirectCast(FlowLayoutPanel1.Controls(i), MockTab).MyTab Is sender Then
                FlowLayoutPanel1.Controls(i).Dispose()
            End If
        Next
        If SelectedTab Is sender Then
            SelectedTab = Nothing
            PictureBox1.Image = Nothing
        End If
    End Sub

    Public Sub OpenCurrentTab()
        If SelectedTab IsNot Nothing Then
            mytabcont.SelectTab(SelectedTab)
        End If
        Me.Close()
    End Sub

    Private Sub TabManager_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The centre opens on the preview of the tab that is selected now.
        For Each mock As MockTab In FlowLayoutPanel1.Controls
            If mock.MyTab Is mytabcont.SelectedTab Then
                mock.SelectTab()
            End If
        Next
    End Sub

    Private Sub TabManager_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        For Each mock As MockTab In FlowLayoutPanel1.Controls
            RemoveHandler mock.MyTab.Disposed, AddressOf TabDisposed
        Next
    End Sub
End Class
