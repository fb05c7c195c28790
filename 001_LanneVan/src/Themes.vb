' Lists theme folders from the addon themes directory as clickable items, shows the selected
' theme's image and name, and applies a choice by saving it to settings and refreshing the main
' window's tabs. GetThemes rebuilds the list when the form loads, and each item's click is wired
' to ThemeClicked, which stores the chosen theme and reloads tabs whose browser source has an
' empty host. pathb4 holds the theme path at the last rebuild, so closing the form can tell
' whether the theme changed and notify the user. On close, the form unhooks and disposes the
' items, recolors every tab and brings the main form forward.
Imports System.IO

Public Class Themes
    ''' <summary>
    ''' Set by GetThemes and compared with the current ThemePath in FormClosed to decide whether to
    ''' show the "enabled" notice.
    ''' </summary>
    Public pathb4 As Object
    Private Sub Themes_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not pathb4 = AppSettings.ThemePath Then
            MainForm.NotifyUser("The theme """ & StrConv(AppSettings.ThemePath, VbStrConv.ProperCase) & """ has been enabled!", My.Resources.droplet)
        End If
        Dim f As MainForm
        ' Finds the open MainForm and closes any SettingsForm listed before it; the loop exits at
        ' MainForm, so a SettingsForm listed after it stays open.
        For Each frmA As Form In Application.OpenForms()
            If frmA.Name = "MainForm" Then
                f = DirectCast(frmA, MainForm)
                Exit For
            ElseIf frmA.Name = "SettingsForm" Then
                frmA.Close()
            End If
        Next
        MainForm.GetThemes()

        ' Each tab's attached control is cast to NewTab so it can repaint with the theme colors
        ' just reloaded by GetThemes.
        For Each Tab As Tab In f.TabControl1.Tabs
            DirectCast(Tab.AttachedControl, NewTab).UpdateColors()
        Next

        ' Walks backward because disposing a child removes it from Controls, and a forward loop
        ' would shift indexes and skip items; the handler is removed first so no disposed item
        ' still points at ThemeClicked.
        For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            RemoveHandler DirectCast(FlowLayoutPanel1.Controls(i), ThemeItem).AllClick, AddressOf ThemeClicked
            FlowLayoutPanel1.Controls(i).Dispose()
        Next

        Application.OpenForms.Item("MainForm").Show()
        Application.OpenForms.Item("MainForm").BringToFront()
    End Sub

    Private Sub Themes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TransparencyKey = Nothing
        FlowLayoutPanel1.Visible = False
        Panel1.Invalidate()
        GetThemes()
        Me.BringToFront()
    End Sub

    Public Sub ThemeClicked(ByVal sender As Object, ByVal e As EventArgs)
        ThemeImage.Image = DirectCast(sender, ThemeItem).BackgroundImage
        ThemeName.Text = DirectCast(sender, ThemeItem).Label1.Text
        AppSettings.ThemePath = DirectCast(sender, ThemeItem).ThemeName
        AppSettings.Save()
        UpdateThemeSelections()
        MainForm.GetThemes()
        Dim f As MainForm
        For Each frmA As Form In Application.OpenForms()
            If frmA.Name = "MainForm" Then
                f = DirectCast(frmA, MainForm)
                Exit For
            ElseIf frmA.Name = "SettingsForm" Then
                frmA.Close()
            End If
        Next

        ' Only tabs whose source URI has an empty host, such as local file pages, are reloaded to
        ' pick up the new theme; tabs showing websites are left alone.
        For i = 0 To f.TabControl1.TabStrip.Tabs.Count - 1
            If DirectCast(f.TabControl1.TabStrip.Tabs.Item(i).AttachedControl, NewTab).browser.Source.Host.ToString = "" Then
                DirectCast(f.TabControl1.TabStrip.Tabs.Item(i).AttachedControl, NewTab).browser.Reload(True)
            End If
        Next
    End Sub

    Public Sub UpdateThemeSelections()
        For Each i As ThemeItem In FlowLayoutPanel1.Controls
            ' Assigning ThemeName to itself runs the ThemeItem property setter again for each
            ' item, letting it react to the ThemePath just saved.
            i.ThemeName = i.ThemeName
        Next
    End Sub

    Public Sub GetThemes()
        ' The panel stays hidden while items are removed and added, and is shown again at the end.
        FlowLayoutPanel1.Visible = False
        pathb4 = AppSettings.ThemePath
        For i = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
            RemoveHandler DirectCast(FlowLayoutPanel1.Controls(i), ThemeItem).AllClick, AddressOf ThemeClicked
            FlowLayoutPanel1.Controls(i).Dispose()
        Next
        For Each c As String In Directory.GetDirectories(AppSettings.AddonBasePath & "\" & "themes")
            If c = "" Then
                Continue For
            End If
            Try
                ' A folder counts as a theme only if it holds both image.jpg and color.abtxt.
                If File.Exists(c & "\image.jpg") And File.Exists(c & "\color.abtxt") Then
                    Dim item As New ThemeItem
                    With item
                        .Margin = New Padding(60, 10, 10, 10)
                        .Visible = False
                        .ThemeName = IO.Path.GetFileName(c)

                        FlowLayoutPanel1.Controls.Add(item)
                        .Visible = True
                        AddHandler .AllClick, AddressOf ThemeClicked

                    End With
                Else
                    ' If the selected theme's folder lacks either file, the setting falls back to
                    ' "default", the bundled background is written as JPEG into the newtab images
                    ' folder, and settings are saved; the match ignores case, so "Ocean" matches
                    ' "ocean".
                    If IO.Path.GetFileName(c).ToLower = AppSettings.ThemePath.ToLower Then
                        AppSettings.ThemePath = "default"
                        Dim bmp As Bitmap = My.Resources.melvatrabg
                        bmp.Save(Application.StartupPath & "\newtab\images\melvatrabg.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                        AppSettings.Save()
                    End If
                End If
            Catch ex As Exception
                ' Any exception while handling a folder resets to default the same way, even when
                ' that folder is not the selected theme.
                AppSettings.ThemePath = "default"
                Dim bmp As Bitmap = My.Resources.melvatrabg
                bmp.Save(Application.StartupPath & "\newtab\images\melvatrabg.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                AppSettings.Save()
            End Try
        Next
        ' Uses ThemePath as it stands after the loop, so a fallback above shows the default
        ' theme's preview.
        ThemeImage.Image = Functions.ImageFromFile(AppSettings.AddonBasePath & "\" & "themes\" & AppSettings.ThemePath & "\" & "image.jpg")
        ' ProperCase turns "dark blue" into "Dark Blue".
        ThemeName.Text = StrConv(AppSettings.ThemePath, VbStrConv.ProperCase)
        FlowLayoutPanel1.Visible = True
        Panel1.Visible = True

    End Sub

    Private Sub ExButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton2.Click
        Dim newTheme As New AddTheme
        ' If an AddTheme form is already open it is activated and the new instance discarded;
        ' otherwise the new one is shown modally and disposed once closed.
        For Each frmA As Form In Application.OpenForms()
            If frmA.Name = newTheme.Name Then
                frmA.Activate()
                newTheme.Dispose()
                Exit Sub
            End If
        Next
        newTheme.ShowDialog()
        newTheme.Dispose()
    End Sub

    Private Sub ExButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton4.Click
        ' Runs a script in the first tab's browser to open or find the store tab, then closes this
        ' form, which triggers the FormClosed cleanup.
        DirectCast(MainForm.GetMainformHook.TabControl1.Tabs.Item(0).AttachedControl, NewTab).browser.ExecuteJavascript("melvatra.addorfindTab(""" & "http://store.example/" & """);")
        Me.Close()

    End Sub

    Private Sub BackImage_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' Fills the top 230 pixels across the form's width; the 90-degree angle makes the gradient
        ' run vertically from dim gray to black.
        Using brush As New Drawing2D.LinearGradientBrush( _
            New Rectangle(New Point(0, 0), New Size(Me.Width, 230)), Color.DimGray, Color.Black, 90.0F)
            e.Graphics.FillRectangle(brush, New Rectangle(New Point(0, 0), New Size(Me.Width, 230)))
        End Using
    End Sub
End Class
