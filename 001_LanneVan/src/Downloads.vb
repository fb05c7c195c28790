''' <summary>
''' Shows active and completed downloads as panels in a flow layout, built from the lists in
''' AppSettings. GetDownloads runs when the form is shown, on each timer tick and after clearing. It
''' rebuilds the panels only when the number of active or completed downloads differs from the
''' counts it saw last time. Closing the form brings the main form back to the front, and any resize
''' is reverted to a fixed size.
''' </summary>
Public Class Downloads
    ''' <summary>
    ''' Starting at -1 makes the first GetDownloads call record the counts and build the list. After
    ''' that these hold the counts from the last rebuild.
    ''' </summary>
    Public LastActiveCount As Integer = -1
    Public LastCompleteCount As Integer = -1
    Private selecteditem As String
    Private Sub Downloads_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.GetMainformHook().Show()
        MainForm.GetMainformHook().BringToFront()
    End Sub

    Private Sub Downloads_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        PictureBox2.Image = Functions.SetPixels(Color.DodgerBlue, My.Resources.cloud_download)
        Me.TransparencyKey = Nothing
        GetDownloads()
    End Sub

    Sub GetDownloads()
        Application.DoEvents()
        If LastActiveCount < 0 Or LastCompleteCount < 0 Then
            LastActiveCount = AppSettings.ActiveDownloads.Count
            LastCompleteCount = AppSettings.Downloads.Count
        Else
            ' Only counts are compared, so a change that leaves both counts the same does not
            ' trigger a rebuild.
            If LastCompleteCount = AppSettings.Downloads.Count And LastActiveCount = AppSettings.ActiveDownloads.Count Then
                Exit Sub
            Else
                LastCompleteCount = AppSettings.Downloads.Count
                LastActiveCount = AppSettings.ActiveDownloads.Count
            End If
        End If
        ' Goes from the last index down because disposing a panel removes it from the collection
        ' and shifts the later indexes.
        For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            FlowLayoutPanel1.Controls.Item(i).Dispose()
        Next
        For i = 0 To AppSettings.ActiveDownloads.Count - 1
            Dim DNLDO As New DownloadPanel(AppSettings.ActiveDownloads(i))
            FlowLayoutPanel1.Controls.Add(DNLDO)
        Next
        For i = 0 To AppSettings.Downloads.Count - 1
            ' Each completed entry is text split on "|", and its first two parts are passed to the
            ' panel.
            Dim DNLDO As New DownloadPanel(AppSettings.Downloads(i).Split("|"c)(0), AppSettings.Downloads(i).Split("|"c)(1))
            FlowLayoutPanel1.Controls.Add(DNLDO)
        Next
        Dim newwidth As Integer = 0
        If FlowLayoutPanel1.Controls.Count > 0 Then
            ' The total height is estimated from the first panel. For example, 10 panels of height
            ' 60 give 600; if the panel is 490 high, every panel gets the width minus 25.
            If (FlowLayoutPanel1.Controls.Count * FlowLayoutPanel1.Controls.Item(0).Height) > FlowLayoutPanel1.Height Then
                newwidth = FlowLayoutPanel1.Width - 25
            Else
                newwidth = FlowLayoutPanel1.Width
            End If
            For i = 0 To FlowLayoutPanel1.Controls.Count - 1
                FlowLayoutPanel1.Controls.Item(i).Width = newwidth
            Next
        End If
    End Sub

    Private Sub ExButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton3.Click
        Dim MyDlr As New Downloader(Me)
        MyDlr.Show()
        MyDlr.BringToFront()
    End Sub

    Private Sub ExButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton4.Click
        Dim Rslt As DialogResult = MessageBox.ShowMessage("Downloads", "Do you really want to clear your downloads?", My.Resources.cloud_download, Me, "Clear 'em", True, False)
        ' Clears only the completed list, leaving active downloads alone. The count change then
        ' makes GetDownloads rebuild the panels.
        If Rslt = DialogResult.OK Then
            AppSettings.Downloads.Clear()
            MainForm.NotifyUser("Downloads cleared!", My.Resources.cloud_download, Nothing, "", Nothing)
            GetDownloads()
        End If
    End Sub

    Private Sub FlowLayoutPanel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles FlowLayoutPanel1.Paint
        ' Draws a silver line along the top edge of the panel.
        e.Graphics.DrawLine(Pens.Silver, 0, 0, Me.Width, 0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GetDownloads()
    End Sub

    Private Sub Downloads_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Setting the size raises SizeChanged again. That second call finds 674×570 and does
        ' nothing, so there is no loop.
        If Me.Size <> New Size(674, 570) Then
            Me.Size = New Size(674, 570)
            FlowLayoutPanel1.Height = ClientSize.Height - 80
        End If
    End Sub
End Class
