' Replacement for the Windows Script Host shell object (IWshRuntimeLibrary.WshShell), a COM class
' that can't be had here. Only what Shortcuts.vb calls: CreateShortcut(path) gives an object with
' the project's IWshShortcut interface, and its Save() writes the shortcut file at that path as
' plain "Name=value" lines (target, arguments, working folder, description, icon, window style).
' Compiled into the browser's project, beside the interface it implements.
Namespace Global.IWshRuntimeLibrary

    Public Class WshShell

        Public Function CreateShortcut(path As String) As Object
            Return New WshShortcut(path)
        End Function

    End Class

    Friend Class WshShortcut
        Implements IWshShortcut

        Private ReadOnly path As String

        Public Sub New(path As String)
            Me.path = path
        End Sub

        Public ReadOnly Property FullName As String Implements IWshShortcut.FullName
            Get
                Return path
            End Get
        End Property

        Public Property Arguments As String = "" Implements IWshShortcut.Arguments
        Public Property Description As String = "" Implements IWshShortcut.Description
        Public Property IconLocation As String = "" Implements IWshShortcut.IconLocation
        Public Property TargetPath As String = "" Implements IWshShortcut.TargetPath
        Public Property WindowStyle As Integer = 1 Implements IWshShortcut.WindowStyle
        Public Property WorkingDirectory As String = "" Implements IWshShortcut.WorkingDirectory

        Public Sub Save() Implements IWshShortcut.Save
            System.IO.File.WriteAllLines(path, {
                "[Shortcut]",
                "TargetPath=" & TargetPath,
                "Arguments=" & Arguments,
                "WorkingDirectory=" & WorkingDirectory,
                "Description=" & Description,
                "IconLocation=" & IconLocation,
                "WindowStyle=" & WindowStyle})
        End Sub

    End Class

End Namespace
