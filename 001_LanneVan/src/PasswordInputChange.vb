''' <summary>
''' The change-login dialog of a PasswordItem row: the save-login dialog with its own heading,
''' giving the new user name and password for the row's host.
''' </summary>
Public Class PasswordInputChange
    Inherits PasswordInput

    Public Sub New()
        MyBase.New()
        Label1.Text = "Change login info:"
        Name = "PasswordInputChange"
    End Sub
End Class
