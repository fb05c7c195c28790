''' <summary>
''' Asks the user to confirm installing a theme. ShowDialog writes the theme name into the prompt,
''' shows the preview image, and opens the form modally over the form from MainForm.GetMainformHook.
''' It returns Yes when OK is pressed and No when Cancel is pressed.
''' </summary>
Public Class EnableTheme

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
    Public Overloads Function ShowDialog(ByVal themename As String, ByVal img As Drawing.Image) As Windows.Forms.DialogResult
        Label1.Text = "Install Theme """ & themename & """?"
        PictureBox1.Image = img
        Me.ShowDialog(MainForm.GetMainformHook)
        Return DialogResult
    End Function
End Class
