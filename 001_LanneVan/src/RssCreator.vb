' A dialog that builds a feed-reader extension from a name, a description, a feed URL and a
' picture. Picking an image shows it in the preview box. Confirming checks the fields, then writes
' a folder under the add-on base path holding an info file, the image, an HTML page that embeds a
' hosted RSS widget for the URL, and a visibility flag. It then has every open tab of the main
' form reload its extensions, notifies the user and closes.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing
#Region "RSSCreator"
Public Class RSSCreator
    ''' <summary>
    ''' The main form whose tab list is refreshed once an extension has been written.
    ''' </summary>
    Public myfrm As MainForm
    Public Sub New(ByVal frm As MainForm)
        InitializeComponent()
        myfrm = frm
    End Sub

    Private Sub Label4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label4.Paint
        Dim g = e.Graphics
        Dim pn As Pen = Pens.Silver
        Dim pts(3) As Point
        ' The four points trace a two-pixel-high polyline along the label's bottom edge, using the
        ' form's width so the silver divider spans the whole dialog.
        pts(0) = New Point(0, Label4.Height - 2)
        pts(1) = New Point(Me.Width, Label4.Height - 2)
        pts(2) = New Point(Me.Width, Label4.Height - 1)
        pts(3) = New Point(0, Label4.Height - 1)
        g.DrawLines(pn, pts)
    End Sub

    ''' <summary>
    ''' This handler is shared by the button and the preview picture, so clicking either one opens
    ''' the picker.
    ''' </summary>
    Private Sub ExButton3_Click(sender As Object, e As System.EventArgs) Handles ExButton3.Click, PictureBox1.Click
        Dim fd As New OpenFileDialog
        fd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        fd.Filter = "JPEG |*.jpeg|GIF |*.gif|PNG |*.png|Bitmap |*.bmp"
        fd.Multiselect = False
        Dim dg = fd.ShowDialog
        ' Any result other than Cancel loads the chosen file, and a cancel keeps the current
        ' image.
        If dg <> DialogResult.Cancel Then
            PictureBox1.Image = Functions.ImageFromFile(fd.FileName)
        End If
        fd.Dispose()
    End Sub

    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles ExButton1.Click
        CreateExtension()
    End Sub

    Public Sub CreateExtension()
        Try
            ' Or evaluates all three checks. Any blank field stops here before anything touches
            ' the disk, and the dialog stays open for correction.
            If String.IsNullOrWhiteSpace(Me.NameText.Text) Or String.IsNullOrWhiteSpace(Me.descriptiontext.Text) _
        Or String.IsNullOrWhiteSpace(urltext.Text) Then
                MessageBox.ShowMessage("Feed Reader Creator", "You can not leave any fields blank!", My.Resources.feed2,
                                       Me, "OK", False, False)
                Exit Sub
            End If
            ' The folder is named from the raw name text. An existing folder with that name is
            ' reused and its files are overwritten.
            If Not System.IO.Directory.Exists(AppSettings.AddonBasePath & "\extensions\" & NameText.Text) Then
                System.IO.Directory.CreateDirectory(AppSettings.AddonBasePath & "\extensions\" & NameText.Text)
            End If
            Dim filepath As String = AppSettings.AddonBasePath & "\extensions\" & Me.NameText.Text & "\info.txt"
            ' info.txt has five lines: the name, the description, "image.png", "popup" and
            ' "306,430". Line breaks in the description become spaces so the line count stays
            ' fixed, e.g. "A" newline "B" is written as "A B".
            IO.File.WriteAllText(filepath, NameText.Text & Environment.NewLine & descriptiontext.Text.Replace(Environment.NewLine, " ") & Environment.NewLine & "image.png" & Environment.NewLine & "popup" & Environment.NewLine & "306,430")
            ' The file name matches the image entry in info.txt. If the preview holds no image,
            ' this throws and the failure notice is shown.
            PictureBox1.Image.Save(AppSettings.AddonBasePath & "\extensions\" & NameText.Text & "\image.png")
            Dim code As String = ""
            ' The URL is spliced verbatim into a JavaScript string literal, and the widget is
            ' fixed at 300 by 400 pixels.
            code &= "<center><!-- start feedwind code -->" & "<style>* {margin:0px;padding:0px} body {padding-top:5px;}</style>" &
            "<script type=""text/javascript"">document.write('\x3Cscript type=""text/javascript"" src=""' + ('https:' == document.location.protocol ? 'https://' : 'http://') + 'feed.mikle.com/js/rssmikle.js"">\x3C/script>');" &
"</script><script type=""text/javascript"">(function() {var params = {rssmikle_url: """ & urltext.Text & """,rssmikle_frame_width: ""300"",rssmikle_frame_height: ""400"",frame_height_by_article: """",rssmikle_target: ""_blank"",rssmikle_font: ""Arial, Helvetica, sans-serif"",rssmikle_font_size: ""12"",rssmikle_border: ""off"",responsive: ""off"",rssmikle_css_url: """",text_align: ""left"",text_align2: ""left"",corner: ""off"",scrollbar: ""off"",autoscroll: ""on"",scrolldirection: ""up"",scrollstep: ""3"",mcspeed: ""20"",sort: ""New"",rssmikle_title: ""on"",rssmikle_title_sentence: """",rssmikle_title_link: """",rssmikle_title_bgcolor: ""#0066FF"",rssmikle_title_color: ""#FFFFFF"",rssmikle_title_bgimage: """",rssmikle_item_bgcolor: ""#FFFFFF"",rssmikle_item_bgimage: """",rssmikle_item_title_length: ""55"",rssmikle_item_title_color: ""#0066FF"",rssmikle_item_border_bottom: ""on"",rssmikle_item_description: ""on"",item_link: ""off"",rssmikle_item_description_length: ""150"",rssmikle_item_description_color: ""#666666"",rssmikle_item_date: ""gl1"",rssmikle_timezone: ""Etc/GMT"",datetime_format: ""%b %e, %Y %l:%M:%S %p"",item_description_style: ""text"",item_thumbnail: ""full"",article_num: ""15"",rssmikle_item_podcast: ""off"",keyword_inc: """",keyword_exc: """"};feedwind_show_widget_iframe(params);})();</script>" &
"<div style=""font-size:10px; text-align:center; width:300px;""><a href=""http://feed.mikle.com/"" target=""_blank"" style=""color:#CCCCCC;"">RSS Feed Widget</a><!--Please display the above link in your web page according to Terms of Service.-->" &
"</div><!-- end feedwind code --></center>"
            IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & NameText.Text & "\popup.html", code)
            IO.File.WriteAllText(AppSettings.AddonBasePath & "\extensions\" & NameText.Text & "\visible.txt", "show")
            ' Each tab's attached control is cast to NewTab and reloads its extensions, so the new
            ' one appears without a restart.
            For Each t As Tab In myfrm.TabControl1.Tabs
                CType(t.AttachedControl, NewTab).GetExtensions()
            Next
            MainForm.NotifyUser("The Feed Reader """ & NameText.Text & """ was created successfully!", My.Resources.feed2, Nothing, "", Nothing)
        Catch ex As Exception
            ' Any exception in the steps above ends here, and files already written before the
            ' failure remain on disk.
            MainForm.NotifyUser("The Feed Reader """ & NameText.Text & """ could not be created successfully!", System.Drawing.SystemIcons.Information.ToBitmap, Nothing, "", Nothing)
        End Try
        Me.Close()
    End Sub
End Class
#End Region
