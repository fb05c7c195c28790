' Downloads an add-on archive in the background and installs it according to its type. The
' constructor stores the URL, target path and type and starts the worker at once. DoWork fetches
' the file with the WebClient and reports only success or failure, as True or False.
' RunWorkerCompleted then unpacks the zip into a folder named like the archive, deletes the
' archive, notifies the user and refreshes the windows and tabs that show that kind of add-on. Any
' exception during that step ends in the same download-failed notice.
Imports System.Net
Imports System.ComponentModel

Public Class AddonDownload

    Enum AddOnType
        Extensions
        Themes
        Apps
    End Enum

    Public WithEvents bgwork As New BackgroundWorker
    Public WithEvents wc As New WebClient
    Public myurl, mypath As String
    Public mytype As AddOnType

    Public Sub New(ByVal url As String, filepath As String, addontype As AddOnType)
        myurl = url
        mypath = filepath
        mytype = addontype
        ' The URL and path travel as one string joined by "|" and are split again in DoWork, so
        ' neither may contain "|" or the two parts shift.
        bgwork.RunWorkerAsync(url & "|" & filepath)
    End Sub

    Private Shared Function IsInsideFolder(ByVal folder As String, ByVal entryName As String) As Boolean
        ' Both paths go through GetFullPath, which resolves "..". The base gets exactly one
        ' trailing separator, so a sibling folder such as C:\a\foobar cannot pass as inside
        ' C:\a\foo. Example: folder C:\a\foo with entry ..\x.txt resolves to C:\a\x.txt, which
        ' does not start with C:\a\foo\, so the result is False.
        Dim baseDir As String = System.IO.Path.GetFullPath(folder).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim target As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(baseDir, entryName))
        Return target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub bgwork_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwork.DoWork
        Dim url As String = e.Argument.ToString.Split("|")(0)
        Dim path As String = e.Argument.ToString.Split("|")(1)
        Try
            wc.DownloadFile(url, path)
            e.Result = True
        Catch ex As Exception
            ' A failed download is caught and reported as False rather than as a worker error.
            e.Result = False
        End Try
    End Sub

    Private Sub bgwork_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwork.RunWorkerCompleted
        Try
            ' If DoWork itself threw outside its Try, reading e.Result throws here and the outer
            ' Catch reports the failure.
            If e.Result = True Then
                Select Case mytype
                    Case AddOnType.Apps
                        Dim zip As New Ionic.Zip.ZipFile(mypath)
                        Dim add As New Ionic.Zip.ZipEntry
                        For Each add In zip
                            ' Entries whose path would resolve outside the target folder are not
                            ' extracted. The target is the archive path with ".zip" removed, so
                            ' C:\addons\apps\clock.zip unpacks into C:\addons\apps\clock.
                            If IsInsideFolder(mypath.Replace(".zip", ""), add.FileName) Then
                                add.Extract(mypath.Replace(".zip", ""), Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                            End If
                        Next
                        ' The archive is released before it is deleted. A failed delete is ignored
                        ' and the install carries on.
                        zip.Dispose()
                        Try
                            System.IO.File.Delete(mypath)
                        Catch ex As Exception

                        End Try
                        ' The add-on name is the text after the last backslash with ".zip"
                        ' removed, e.g. clock from ...\clock.zip.
                        MainForm.NotifyUser("The app """ & mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", "") & """ was added!", My.Resources.applauncher, Nothing, "", Nothing)
                        wc.Dispose()
                        Process.Start(Application.StartupPath & "\appcenter.exe", "refresh")
                    Case AddOnType.Extensions
                        Dim zip As New Ionic.Zip.ZipFile(mypath)
                        Dim aa As New Ionic.Zip.ZipEntry
                        For Each aa In zip
                            If IsInsideFolder(mypath.Replace(".zip", ""), aa.FileName) Then
                                aa.Extract(mypath.Replace(".zip", ""), Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                            End If
                        Next
                        zip.Dispose()
                        Try
                            System.IO.File.Delete(mypath)
                        Catch ex As Exception

                        End Try
                        MainForm.NotifyUser("The extension """ & mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", "") & """ was added!", My.Resources.puzzle, Nothing, "", Nothing)
                        wc.Dispose()

                        ' A temporary Extension, built from the name and the first tab's page,
                        ' supplies the icon for the install prompt. Both the Extension and the
                        ' prompt are disposed right after the dialog closes.
                        Dim ext As New Extension(mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", ""), DirectCast(MainForm.GetMainformHook.TabControl1.Tabs(0).AttachedControl, NewTab))
                        Dim ii As New InstallExtension
                        ii.ShowDialog(mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", ""), ext.Image)
                        ii.Dispose()
                        ext.Dispose()
                        ' Marks the extension as shown by writing "show" to visible.txt in its
                        ' folder under the add-on base path. If that folder does not exist, the
                        ' write throws and the outer Catch reports failure.
                        IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", "") & "\visible.txt", "show")

                        ' Refreshes an open Extensions window and then every tab, so the new
                        ' extension appears in each.
                        For Each x As Form In Application.OpenForms
                            If x.Name = "Extensions" Then
                                CType(x, Extensions).GetExtensions()
                                x.BringToFront()
                            End If
                        Next

                        For Each tabItem As Tab In MainForm.GetMainformHook.TabControl1.Tabs
                            Dim k As NewTab = DirectCast(tabItem.AttachedControl, NewTab)
                            k.GetExtensions()
                            k.UpdateColors()
                        Next
                    Case AddOnType.Themes
                        Dim zip As New Ionic.Zip.ZipFile(mypath)
                        Dim aa As New Ionic.Zip.ZipEntry
                        For Each aa In zip
                            If IsInsideFolder(mypath.Replace(".zip", ""), aa.FileName) Then
                                aa.Extract(mypath.Replace(".zip", ""), Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                            End If
                        Next
                        zip.Dispose()
                        Try
                            System.IO.File.Delete(mypath)
                        Catch ex As Exception

                        End Try
                        MainForm.NotifyUser("The theme """ & mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", "") & """ was added!", My.Resources.droplet, Nothing, "", Nothing)
                        Dim theme As New EnableTheme
                        ' The preview is image.jpg inside the theme's folder. Only a Yes answer
                        ' makes the theme current through ThemePath, and the main form's theme
                        ' list is reloaded either way.
                        If theme.ShowDialog(mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", ""), Functions.ImageFromFile(AppSettings.AddonBasePath & "\themes\" & mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", "") & "\image.jpg")) = Windows.Forms.DialogResult.Yes Then
                            AppSettings.ThemePath = mypath.Substring(mypath.LastIndexOf("\") + 1).Replace(".zip", "")
                            MainForm.NotifyUser("The theme """ & AppSettings.ThemePath & """ was enabled!", My.Resources.droplet, Nothing, "", Nothing)
                        End If
                        theme.Dispose()
                        MainForm.GetThemes()

                        For Each x As Form In Application.OpenForms
                            If x.Name = "Themes" Then
                                CType(x, Themes).GetThemes()
                                CType(x, Themes).Panel1.BringToFront()
                                ' Brings the Themes window's Panel1 to the front and resets its
                                ' minimum size to 618 by 750 pixels. It then reassigns the current
                                ' size so the window keeps the size it already had.
                                CType(x, Themes).MinimumSize = New Size(618, 750)
                                CType(x, Themes).Size = x.Size
                                x.BringToFront()
                            End If
                        Next

                        wc.Dispose()
                        For Each tabItem As Tab In MainForm.GetMainformHook.TabControl1.Tabs
                            Dim k As NewTab = DirectCast(tabItem.AttachedControl, NewTab)
                            k.UpdateColors()
                            ' Every tab gets the new colours, but only pages whose source starts
                            ' with "file" are reloaded.
                            If k.browser.Source.ToString.StartsWith("file") Then k.browser.Reload(True)
                        Next
                End Select
            Else
                MainForm.NotifyUser("An error occured and the add-on could not be downloaded!", SystemIcons.Warning.ToBitmap, Nothing, "", Nothing)
            End If

            Try
                ' The worker is no longer needed, and any error while disposing it is ignored.
                bgwork.Dispose()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MainForm.NotifyUser("An error occured and the add-on could not be downloaded!", SystemIcons.Warning.ToBitmap, Nothing, "", Nothing)
        End Try
    End Sub

End Class
