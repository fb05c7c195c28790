' Tears down the Awesomium web core when the application exits, and opens a new window when a
' second launch passes arguments.
Imports AppWindow
Imports Awesomium.Core

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            Try
                ' Views and the session are released before WebCore.Shutdown, so none outlive the
                ' core.
                WebCore.DestroyUnwrappedViews()
                WebCore.Sessions(My.Forms.AppWin.SettingsPath & "\app_data").Dispose()
                WebCore.Shutdown()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            ' A second launch with no arguments opens no window; otherwise only the first argument
            ' is passed to AppWin.
            If e.CommandLine.Count > 0 Then
                Dim NewWindow As New AppWin(e.CommandLine(0))
                NewWindow.Show()
                NewWindow.BringToFront()
            End If
        End Sub

    End Class
End Namespace
