''' <summary>
''' Lists the saved logins of AppSettings.Passwords ("host|user|pass") as PasswordItem rows. The
''' rows change or remove their entry and then call GetPasswords.
''' </summary>
Public Class PasswordManager
    Private Sub PasswordManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetPasswords()
    End Sub

    Public Sub GetPasswords()
        For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            FlowLayoutPanel1.Controls(i).Dispose()
        Next
        For Each entry As String In AppSettings.Passwords
            Dim parts As String() = entry.Split("|")
            If parts.Length < 3 Then Continue For
            Dim item As New PasswordItem(parts(1), parts(2), parts(0))
            item.Width = FlowLayoutPanel1.ClientSize.Width - 20
            FlowLayoutPanel1.Controls.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' A row's remove button changes AppSettings.Passwords without saving, so the list is saved
    ''' when the window closes.
    ''' </summary>
    Private Sub PasswordManager_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        AppSettings.Save()
    End Sub
End Class
