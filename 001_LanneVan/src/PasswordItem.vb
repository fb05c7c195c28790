' Shows one saved login as a row labelled with its host, and lets the user edit or remove it.
' Editing first checks the current user's Windows password against the local machine. Then it
' shows a dialog pre-filled with the stored user name and password. Entries live in
' AppSettings.Passwords as "host|user|pass" strings, and both actions rebuild the list through the
' parent PasswordManager.
Imports System.DirectoryServices.AccountManagement
Public Class PasswordItem
    Public myuser As String
    Public myhost As String
    Public mypass As String
    Public Sub New(ByVal user As String, ByVal pass As String, ByVal host As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myuser = user
        mypass = pass
        myhost = host
        Label1.Text = myhost
    End Sub

    Private Sub PasswordItem_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles changeinfo.Click
        Dim inputbx As New InputBoxPassword
        Dim pword As String = ""
        ' Any dialog result other than Cancel continues.
        If CDbl(inputbx.ShowDialog("Please enter your Windows password:")) <> DialogResult.Cancel Then
            pword = inputbx.Password
            inputbx.Dispose()
            If Not String.IsNullOrWhiteSpace(pword) Then
                Try
                    ' ContextType.Machine checks the credentials against local machine accounts;
                    ' any exception here is reported as a permissions problem and stops the edit.
                    Dim principal As New PrincipalContext(ContextType.Machine)
                    If Not principal.ValidateCredentials(Environment.UserName, pword) Then
                        MessageBox.ShowMessage("Passwords", "Your Windows password was incorrect!", My.Resources.key, ParentForm, "OK", False, False)
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.ShowMessage("Passwords", "MelvaTra cannot access your Windows login information do to insufficient permissions!", My.Resources.key, ParentForm, "OK", False, False)
                    Exit Sub
                End Try
' The code jumps back here when the user declines to save a blank value, so the edit dialog is
' shown again with the stored values, since mypass and myuser are not yet changed.
INPUTCHANGE:
                Dim changeinfo As New PasswordInputChange
                changeinfo.pword.Text = mypass
                changeinfo.uname.Text = myuser
                Dim zed = changeinfo.ShowDialog()
                If zed = Windows.Forms.DialogResult.Cancel Then Exit Sub
                ' A blank user name or a blank password, either one, triggers the confirmation.
                If String.IsNullOrWhiteSpace(changeinfo.Password) Or String.IsNullOrWhiteSpace(changeinfo.UserName) Then
                    If MessageBox.ShowMessage("Passwords", "Do you really want to save a blank username/password?", My.Resources.key, ParentForm, "Yes", True, False) = Windows.Forms.DialogResult.Cancel Then
                        GoTo INPUTCHANGE
                    Else
                        mypass = changeinfo.Password
                        myuser = changeinfo.UserName
                    End If
                Else
                    mypass = changeinfo.Password
                    myuser = changeinfo.UserName
                End If
                ' Walking backwards keeps RemoveAt from shifting entries that have not been
                ' checked yet; an entry matches if myhost appears anywhere in its stored string.
                For i = AppSettings.Passwords.Count - 1 To 0 Step -1
                    If AppSettings.Passwords(i).Contains(myhost) Then
                        AppSettings.Passwords.RemoveAt(i)
                    End If
                Next
                ' The updated entry is inserted first, in the same "host|user|pass" format that
                ' removal matches on.
                AppSettings.Passwords.Insert(0, myhost & "|" & myuser & "|" & mypass)
                AppSettings.Save()
                MainForm.NotifyUser("The password for " & myhost & " has been updated!", My.Resources.key, Nothing, "", Nothing)
                ' ParentForm must be a PasswordManager for this cast to succeed.
                CType(ParentForm, PasswordManager).GetPasswords()
                changeinfo.Dispose()
            End If
        End If
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        If MessageBox.ShowMessage("Passwords", "Do you really want to remove the login information for " & myhost & "?", My.Resources.key, ParentForm, "Remove", True, False) <> Windows.Forms.DialogResult.Cancel Then
            ' Removes matching entries in the same backward, substring-based way as the edit path.
            For i = AppSettings.Passwords.Count - 1 To 0 Step -1
                If AppSettings.Passwords(i).Contains(myhost) Then
                    AppSettings.Passwords.RemoveAt(i)
                End If
            Next
            CType(ParentForm, PasswordManager).GetPasswords()
        End If
    End Sub
End Class
