''' <summary>
''' The save-login dialog: the user name and password to store for the page's host.
''' OK and Enter give OK; Cancel and Escape give Cancel.
''' </summary>
Public Class PasswordInput
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Still readable after the dialog closes, until the form is disposed.
    ''' </summary>
    Public ReadOnly Property UserName() As String
        Get
            Return uname.Text
        End Get
    End Property
    Public ReadOnly Property Password() As String
        Get
            Return pword.Text
        End Get
    End Property
End Class
