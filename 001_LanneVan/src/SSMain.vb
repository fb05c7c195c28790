''' <summary>
''' Takes a screenshot in one of three ways: a region form, the main form's area or the whole
''' primary screen, showing each of the two captures modally in SSEdit before closing itself.
''' </summary>
Public Class SSMain

    Private Sub ExButton3_Click(sender As System.Object, e As System.EventArgs) Handles ExButton3.Click
        Dim region As New Screenshot
        region.ShowDialog()
        region.BringToFront()
        Me.Close()
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        ' Moved off screen, not hidden, so this form stays out of the capture.
        Me.Location = New Point(-Me.Width, -Me.Height)
        Dim Screen As New Bitmap(MainForm.GetMainformHook.Width, MainForm.GetMainformHook.Height)
        MainForm.GetMainformHook.BringToFront()
        Using g = Graphics.FromImage(Screen)
            ' Copies from the main form's top-left corner, so the image holds whatever is visible
            ' over its bounds.
            g.CopyFromScreen(MainForm.GetMainformHook.Location.X, MainForm.GetMainformHook.Location.Y, 0, 0, Screen.Size)

        End Using
        Dim Edit As New SSEdit(Screen)
        Edit.ShowDialog()
        Edit.BringToFront()
        Me.Close()
    End Sub

    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles ExButton1.Click
        Me.Location = New Point(-Me.Width, -Me.Height)
        MainForm.GetMainformHook.BringToFront()
        ' Only the primary screen's bounds are used, so other monitors are left out.
        Dim Screen As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
        Using g = Graphics.FromImage(Screen)
            g.CopyFromScreen(0, 0, 0, 0, Screen.Size)
        End Using
        Dim Edit As New SSEdit(Screen)
        Edit.ShowDialog()
        Edit.BringToFront()
        Me.Close()
    End Sub

  
End Class
