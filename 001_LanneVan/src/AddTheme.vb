' Builds a custom theme from an accent color typed as an HTML string, a Dark or Light type and a
' background image, and repaints the preview panels as these change. Saving checks the name,
' writes the color and type as text files and the image into a folder under the add-on themes
' path, and makes that theme the current one. It then refreshes the theme lists and tab colors in
' the open main and themes windows. Closing returns to the themes window, or to the main window if
' that fails.
Imports System.Windows.Forms.Form
Imports System.Xml.XPath
Imports System.Drawing.Drawing2D
Imports Awesomium.Windows.Forms.WebControl
Imports Awesomium.Core
Imports HtmlAgilityPack
Imports Awesomium.Core.WebPreferences
Imports Animator
Imports System.IO


Public Class AddTheme
    ''' <summary>
    ''' Opens a single-file picker in My Pictures. A cancel keeps the current image, and the chosen
    ''' image is the one saved with the theme.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles BackImage.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog()
        ofd.InitialDirectory = (Environment.GetFolderPath(Environment.SpecialFolder.MyPictures))
        ofd.Filter = "Images |*.bmp;*.jpeg;*.jpg;*.gif;*.png"
        ofd.Multiselect = False
        Dim choice As DialogResult = ofd.ShowDialog()

        If (choice <> DialogResult.Cancel) Then
            Me.BackImage.Image = ImageFromFile(ofd.FileName)
        End If

        ofd.Dispose()

    End Sub
    Private Sub AddTheme_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Application.OpenForms returns Nothing when no form of that name is open, so Show throws
        ' and the catch falls back to the main form.
        Try
            Application.OpenForms("Themes").Show()
            Application.OpenForms("Themes").BringToFront()
        Catch ex As Exception
            Application.OpenForms("MainForm").Show()
            Application.OpenForms("MainForm").BringToFront()


        End Try
    End Sub
    Private Sub AddTheme_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.TransparencyKey = Nothing
        ' Setting the color text and the type index fires the preview handler below, so the
        ' preview is colored as soon as the form loads.
        Me.tcolor.Text = "#2196f3"
        Me.type.Items.Clear()
        Me.type.Items.Add("Dark")
        Me.type.Items.Add("Light")
        ' Index 1 is Light, which the preview shows as WhiteSmoke tabs.
        Me.type.SelectedIndex = 1
        ' Both tab previews are clipped to the tab outline, and both use TabColor's size.
        Me.TabColor.Region = New Region(TabShapes.GetChromeTabShape(Me.TabColor.Width, Me.TabColor.Height))
        Me.BackTabColor.Region = New Region(TabShapes.GetChromeTabShape(Me.TabColor.Width, Me.TabColor.Height))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Only these two spellings are rejected here.
            If Me.TextBox1.Text = "default" Or Me.TextBox1.Text = "Default" Then
                MessageBox.ShowMessage("Themes", "You cannot name this theme ""Default""", My.Resources.droplet, Me, "OK", False, False)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Me.TextBox1.Text) Then
                MessageBox.ShowMessage("Themes", "The theme name cannot be nothing", My.Resources.droplet, Me, "OK Fine...", False, False)
                Exit Sub
            End If

            ' ProperCase turns "my dark theme" into "My Dark Theme", which becomes both the folder
            ' name and the stored theme path.
            Dim Name As String = StrConv(Me.TextBox1.Text, VbStrConv.ProperCase)

            If Not Directory.Exists(AppSettings.AddonBasePath & "\themes\" & Name) Then
                Directory.CreateDirectory(AppSettings.AddonBasePath & "\themes\" & Name)
            Else
                Directory.Delete(AppSettings.AddonBasePath & "\themes\" & Name, True)
                Directory.CreateDirectory(AppSettings.AddonBasePath & "\themes\" & Name)
                Exit Sub
            End If

            ' The color is stored exactly as typed, such as "#2196f3", and the type as "Dark" or
            ' "Light".
            File.WriteAllText(AppSettings.AddonBasePath & "\themes\" & Name & "\color.abtxt", Me.tcolor.Text)
            File.WriteAllText(AppSettings.AddonBasePath & "\themes\" & Name & "\type.abtxt", CType(type.SelectedItem, String))
            Dim tmp As Bitmap = CType(BackImage.Image, Bitmap)
            ' Image.Save with only a path keeps the bitmap's own format, or falls back to PNG,
            ' whatever the extension says.
            tmp.Save(AppSettings.AddonBasePath & "\themes\" & Name & "\image.jpg")
            Try
                tmp.Dispose()
            Catch ex As Exception

            End Try
            ' The new theme is recorded and saved before the open windows below refresh their
            ' lists and selections.
            AppSettings.ThemePath = Name
            AppSettings.Save
            MainForm.NotifyUser("Theme """ & Name & """ created!", My.Resources.droplet, Nothing, "", Nothing)
            Dim mf As MainForm = Nothing
            For Each frm As Form In Application.OpenForms
                If frm.Name = "MainForm" Then
                    mf = frm
                    MainForm.GetThemes
                ElseIf frm.Name = "Themes" Then
                    CType(frm, Themes).GetThemes
                    CType(frm, Themes).UpdateThemeSelections
                End If
            Next
            ' Each tab's attached control is cast to NewTab and recolored to match the new theme.
            For I As Integer = 0 To mf.TabControl1.Tabs.Count - 1
                CType(mf.TabControl1.Tabs(I).AttachedControl, NewTab).UpdateColors
            Next
            Me.Close
        Catch ex As Exception
            MessageBox.ShowMessage("Theme Creator", "This theme could not be created!", My.Resources.droplet, Me, "OK", False, False)
        End Try

    End Sub

    Sub GetColors()

    End Sub
    Private Function ContrastColor(ByVal color__1 As Color) As Color
        Dim dIntensity As Double
        Dim luma As Integer = 0 'black

        dIntensity = 1 - ((0.299 * color__1.R + 0.587 * color__1.G + 0.114 * color__1.B) / 255)

        ' http://www.w3.org/WAI/ER/WD-AERT/#color-contrast
        If dIntensity < 0.5 Then
            luma = 0
            ' bright colors - black font
        Else
            luma = 255
            ' dark colors - white font
        End If


        Return Color.FromArgb(luma, luma, luma)
    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close
    End Sub

    Private Sub ColorComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles type.SelectedIndexChanged, tcolor.TextChanged
        Try

            ' FromHtml throws on half-typed text such as "#21". The empty catch then keeps the
            ' last valid preview colors while the user types.
            Me.WinColor.BackColor = ColorTranslator.FromHtml(Me.tcolor.Text)
            ' Index 0 is Dark and uses #212121 tabs. The toolbar copies the tab color, and the
            ' back tab is derived from the accent color through AvgColor.
            If type.SelectedIndex = 0 Then
                Me.TabColor.BackColor = ColorTranslator.FromHtml("#212121")
            Else
                Me.TabColor.BackColor = Color.WhiteSmoke
            End If
            Me.Toolbar.BackColor = Me.TabColor.BackColor
            Me.BackTabColor.BackColor = AvgColor(Me.WinColor.BackColor)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        Dim g As Graphics = e.Graphics
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        ' The gradient spans the whole form's size, not just the panel, and runs from dim gray at
        ' the top to black at the bottom at 90 degrees.
        Dim brush As New LinearGradientBrush(rect, Color.DimGray, Color.Black, 90.0F)
        g.FillRectangle(brush, New Rectangle(0, 0, Me.Width, Me.Height))

    End Sub
End Class
