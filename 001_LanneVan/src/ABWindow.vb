''' <summary>
''' Opens one of the app's secondary windows by enum value and reuses an instance that is already
''' open. For each handled value it builds a new form only to read its Name. When more than one form
''' is open (the main window counts as one), it searches Application.OpenForms for a form with that
''' Name, shows it, brings it forward and returns. Otherwise the new form is shown: modally, owned
''' by the main form and disposed once closed when dialog is True, or modelessly and brought to
''' front. The DevTools case needs an open form named "MainForm" for its tab control, and On Error
''' Resume Next skips any failing step silently.
''' </summary>
Public Class ABWindows

    Enum ABWindow
        Extensions = 0
        Themes = 2
        DevTools = 3
        Share = 4
        Downloads = 5
        Update = 6
        Settings = 7
        DashboardManager = 8
        TabCenter = 9
        Passwords = 10
    End Enum

    Public Shared Sub Open(ByVal name As ABWindow, ByVal dialog As Boolean)
        On Error Resume Next
        Dim wform As Form
        Select Case name
            Case ABWindow.Extensions
                wform = New Extensions
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If

            Case ABWindow.Themes
                wform = New Themes
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If

            Case ABWindow.DevTools
                wform = New DevTools(DirectCast(Application.OpenForms.Item("MainForm"), MainForm).TabControl1)
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If

            Case ABWindow.Settings
                wform = New Settings
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If

            Case ABWindow.Share
                MsgBox("not done")

            Case ABWindow.Downloads
                wform = New Downloads
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If

            Case ABWindow.Update


            Case ABWindow.DashboardManager
                wform = New DashboardManager
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If

            Case ABWindow.TabCenter


            Case ABWindow.Passwords
                wform = New PasswordManager
                If Application.OpenForms.Count > 1 Then
                    For Each frm As Form In Application.OpenForms
                        If frm.Name = wform.Name Then
                            frm.Show() 'might not be neccessary.
                            frm.BringToFront()
                            Exit Sub
                        End If
                    Next
                End If


        End Select
        If dialog Then
            wform.ShowDialog(MainForm.GetMainformHook())
            wform.Dispose()
        Else
            wform.Show()
            wform.BringToFront()
        End If

    End Sub

End Class
