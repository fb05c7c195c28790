''' <summary>
''' Asks modally for a password. ShowDialog(msg) sets the prompt label, opens the form over the form
''' from MainForm.GetMainformHook, and returns the resulting DialogResult converted to String: OK or
''' Cancel, depending on the button pressed. The typed text stays in the pword box afterwards, so
''' callers read it through the Password property once the dialog closes.
''' </summary>
Public Class InputBoxPassword
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Shadows Function ShowDialog(ByVal msg As String) As String
        Label1.Text = msg
        MyBase.ShowDialog(MainForm.GetMainformHook)
        Return DialogResult
    End Function


    Private Sub PasswordInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Public ReadOnly Property Password() As String
        Get
            Return pword.Text
        End Get
    End Property
End Class
