Imports System.IO
''' <summary>
''' Turns a .js file into a UserScript extension: AddonBasePath\extensions\&lt;name&gt;\ with
''' info.txt (type line "userscript"), image.png, the script as bg-script.js and visible.txt.
''' </summary>
Public Class UserScriptCreator
    Public myfrm As MainForm
    Public mypath As String

    Public Sub New(ByVal path As String, ByVal frm As MainForm)
        InitializeComponent()
        myfrm = frm
        mypath = path
        ' The file name without ".js" is the suggested name, e.g. "...\tools.js" gives "tools".
        Dim filename As String = path.Substring(path.LastIndexOfAny({"\"c, "/"c}) + 1)
        Label1.Text = "Script: " & filename
        NameText.Text = IO.Path.GetFileNameWithoutExtension(filename)
    End Sub

    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles ExButton1.Click
        CreateUserScript()
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles ExButton2.Click
        Me.Close()
    End Sub

    Public Sub CreateUserScript()
        Try
            ' The dialog stays open so the name can be filled in.
            If String.IsNullOrWhiteSpace(NameText.Text) Then
                MessageBox.ShowMessage("UserScript Creator", "You can not leave the name blank!", My.Resources.code,
                                       Me, "OK", False, False)
                Exit Sub
            End If
            Dim folder As String = AppSettings.AddonBasePath & "\extensions\" & NameText.Text
            If Not Directory.Exists(folder) Then
                Directory.CreateDirectory(folder)
            End If
            ' Extension.vb reads info.txt as: name, description, icon file, type. A type line
            ' without "popup" or "js" makes it a UserScript, which runs bg-script.js on each page.
            File.WriteAllText(folder & "\info.txt", NameText.Text & Environment.NewLine & descriptiontext.Text.Replace(Environment.NewLine, " ") & Environment.NewLine & "image.png" & Environment.NewLine & "userscript")
            Using fs As FileStream = File.Create(folder & "\image.png")
                My.Resources.code.Save(fs, System.Drawing.Imaging.ImageFormat.Png)
            End Using
            File.Copy(mypath, folder & "\bg-script.js", True)
            File.WriteAllText(folder & "\visible.txt", "show")
            For Each t As Tab In myfrm.TabControl1.Tabs
                CType(t.AttachedControl, NewTab).GetExtensions()
            Next
            MainForm.NotifyUser("The UserScript """ & NameText.Text & """ was created successfully!", My.Resources.code, Nothing, "", Nothing)
        Catch ex As Exception
            MainForm.NotifyUser("The UserScript """ & NameText.Text & """ could not be created successfully!", System.Drawing.SystemIcons.Information.ToBitmap, Nothing, "", Nothing)
        End Try
        Me.Close()
    End Sub
End Class
