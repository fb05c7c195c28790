''' <summary>
''' The update check that pages start with melvatra.checkUpdates(). check runs on the thread pool,
''' asks the update host through MainForm.CheckForUpdates and tells the user the answer.
''' </summary>
Public Class CheckShit
    ''' <summary>The browser window; its UpdateMelvaTra is the notice's button.</summary>
    Public mf As Form

    Public Sub check(ByVal state As Object)
        MainForm.CheckForUpdates(state)
        If MainForm.IsNeedingUpdate Then
            ' The same text as the notice in PageDoneRoutine, which looks for it to post it once.
            MainForm.NotifyUser("MelvaTra just got better! Click to the right to update!", My.Resources.MelvaTra, AddressOf CType(mf, MainForm).UpdateMelvaTra, "Update now!")
        Else
            MainForm.NotifyUser("MelvaTra is up to date!", My.Resources.MelvaTra)
        End If
    End Sub
End Class
