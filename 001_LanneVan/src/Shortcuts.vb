''' <summary>
''' Registers an app entry and puts a desktop shortcut for it. CreateAppShortcut writes a folder
''' holding the arguments and a PNG of the icon, then calls CreateShortCut and starts appcenter.exe
''' with "refresh". CreateShortCut builds a .lnk that relaunches this executable with the given
''' arguments.
''' </summary>
Public Class Shortcuts
    Shared Sub CreateAppShortcut(Title As String, args As String, icon As Icon)

        ' An existing folder is left untouched, so a repeated Title keeps its first info.txt and
        ' image, though the shortcut is still rewritten.
        If Not System.IO.Directory.Exists(AppSettings.AddonBasePath & "\apps\" & Title) Then
            System.IO.Directory.CreateDirectory(AppSettings.AddonBasePath & "\apps\" & Title)
            System.IO.File.WriteAllText(AppSettings.AddonBasePath & "\apps\" & Title & "\info.txt", args)
            icon.ToBitmap.Save(AppSettings.AddonBasePath & "\apps\" & Title & "\image.png", Imaging.ImageFormat.Png)
        End If
        CreateShortCut(Title, args, icon)
        Diagnostics.Process.Start(Application.StartupPath & "\appcenter.exe", "refresh")
    End Sub
    Shared Sub CreateShortCut(Title As String, args As String, icon As Icon)
        Try

            'Create a new Shell Link in the desktop folder
            Dim strCurFile As String = Application.ExecutablePath
            Dim Shortcut As IWshRuntimeLibrary.IWshShortcut
            Dim wsh As New IWshRuntimeLibrary.WshShell
            Shortcut = CType(wsh.CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\" & Title & ".lnk"), IWshRuntimeLibrary.IWshShortcut)

            'Set the properties for the shortcut file
            With Shortcut
                .TargetPath = Application.ExecutablePath
                .WindowStyle = 1 'Normal = 1, Maximized = 3, Minimized = 7
                .Description = Title & " - MelvaTra"
                .WorkingDirectory = Application.StartupPath
                Try
                    ' Every call overwrites this one shared icon file; if saving fails, the
                    ' shortcut falls back to this executable's first icon.
                    icon.ToBitmap.Save(AppSettings.AddonBasePath & "\lastexportedicon.ico", Imaging.ImageFormat.Icon)
                    .IconLocation = AppSettings.AddonBasePath & "\lastexportedicon.ico"
                Catch ex As Exception
                    .IconLocation = Application.StartupPath & ", 0"
                End Try
                ' For example, "open my file" becomes "open%20my%20file", so the target receives
                ' it as one argument.
                .Arguments = args.Replace(" ", "%20")
                .Save()
            End With

        Catch ex As Exception
            MainForm.NotifyUser("Error creating shortcut!", SystemIcons.Error.ToBitmap, Nothing, "", Nothing)
            Exit Sub
        End Try
    End Sub

End Class
