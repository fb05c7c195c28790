''' <summary>
''' Shown after an extension archive is unpacked, like EnableTheme for themes.
''' </summary>
Public Class InstallExtension

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Public Overloads Function ShowDialog(ByVal extensionname As String, ByVal img As Drawing.Image) As Windows.Forms.DialogResult
        Label1.Text = "The extension """ & extensionname & """ was installed!"
        PictureBox1.Image = img
        Me.ShowDialog(MainForm.GetMainformHook)
        Return DialogResult
    End Function
End Class
