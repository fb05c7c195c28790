' Shows a share dialog for the page open in a browser tab. It previews a screenshot of the page,
' builds an email with recipients and attachments and sends it over SMTP, saves or prints the
' screenshot, prints the page, and opens social sharing URLs in a new tab. The constructor stores
' the tab and URL, and the load handler, the screenshot code and the share buttons all read them
' later. On load, the sender address comes from application settings and GetScreenshot(False)
' fills both picture boxes. Sending goes through a confirmation, then the checks in WriteMessage,
' then an SMTP host chosen from the address domain, and then the send.
Imports System.IO
Imports System.Net.Mail
Imports System.Threading
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports LanneVan.MessageBox

Public Class Share
    ''' <summary>
    ''' The tab whose browser control is drawn for the preview and whose page title goes into the
    ''' Twitter and LinkedIn share links.
    ''' </summary>
    Public mytab As NewTab
    ''' <summary>
    ''' URL of the shared page, used in the message body, the screenshot id, page printing and every
    ''' share link.
    ''' </summary>
    Public myurl As String = ""
    ''' <summary>
    ''' GetScreenshot sets this to the open form named "MainForm"; its on-screen position and size
    ''' give the region copied when showframe is True.
    ''' </summary>
    Dim myfrm As MainForm
    ''' <summary>
    ''' Path of the last screenshot saved through the save dialog. While it is empty, the
    ''' attach-screenshot button runs a save first.
    ''' </summary>
    Public screenshotpath As String = ""

    Public Sub New(url As String, tab As NewTab)
        InitializeComponent()
        mytab = tab
        myurl = url
        ' The body starts with the URL and two line breaks, so the user's own text goes below it.
        RichTextBox1.Text = "Check out this site I found on MelvaTra : " & myurl & Environment.NewLine & Environment.NewLine

    End Sub

    ''' <summary>
    ''' Closing the dialog finds the main window by its form name in the open-forms collection and
    ''' brings it back to the front.
    ''' </summary>
    Private Sub Share_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Application.OpenForms("MainForm").Show()
        Application.OpenForms("MainForm").BringToFront()
    End Sub

    Private Sub Share_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The sender box shows the stored address. WriteMessage checks this box, but it picks the
        ' SMTP host and logs in with the stored settings value.
        TextBox1.Text = AppSettings.EmailAddress
        ' Each share button icon is passed through SetPixels with white before it is shown.
        fb.Image = SetPixels(Color.White, My.Resources.facebook)
        twitter.Image = SetPixels(Color.White, My.Resources.twitter)
        googleplus.Image = SetPixels(Color.White, My.Resources.google_plus)
        linkedin.Image = SetPixels(Color.White, My.Resources.linkedin)
        ' False selects the browser-capture path, so loading the form never grabs the main window
        ' from the screen.
        GetScreenshot(False)
    End Sub

    ''' <summary>
    ''' With showframe True, this form is hidden and the main window's screen area is copied.
    ''' Otherwise the tab's browser is drawn, or a cached PNG named after the URL host is loaded
    ''' from the screenshots folder.
    ''' </summary>
    Public Sub GetScreenshot(showframe As Boolean)
        For Each f As Form In Application.OpenForms
            If f.Name = "MainForm" Then
                myfrm = f
            End If
        Next

        If showframe = True Then

            ' The form is hidden and sent back before copying so it does not appear over the main
            ' window in the captured region.
            Me.Hide()
            Me.Visible = False
            Me.SendToBack()

            Try
                Dim g As Graphics = Nothing
                Dim bmp As Bitmap = Nothing
                ' The bitmap matches the main window's size and CopyFromScreen starts at its
                ' top-left corner. For example, a window at (100, 50) sized 800x600 gives the
                ' 800x600 screen area starting at (100, 50).
                bmp = New Bitmap(myfrm.Width, myfrm.Height, Imaging.PixelFormat.Format64bppPArgb)
                bmp.SetResolution(1000, 1000)
                g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.CopyFromScreen(myfrm.Location.X, myfrm.Location.Y, 0, 0, bmp.Size)
                ' ResizeImage fits the capture to the preview box. The True flag is passed through
                ' to that helper unchanged.
                PictureBox1.Image = ResizeImage(bmp, PictureBox1.Size, True)

                ' This line is reached only if every capture step succeeds; the empty Catch below
                ' leaves the form hidden if one throws.
                Me.Show()
                Me.BringToFront()

            Catch ex As Exception
            End Try
        Else ' We're using Awesomium screenshots (requires a URL)

            Dim id As String
            ' A blank or whitespace-only URL skips all of this, and both picture boxes keep their
            ' current images.
            If String.IsNullOrWhiteSpace(myurl) Then
            Else
                Dim myuri As System.Uri = Utilities.ToUri(myurl)
                Dim sp() = myuri.Host.Split("/")
                ' URIs with no host are named after the built-in page file they contain, such as
                ' newtab or history.
                If (myuri.Host = "") Then
                    If (myuri.ToString.Contains("newtab.html")) Then
                        id = "newtab"
                    ElseIf (myuri.ToString.Contains("history.html")) Then
                        id = "history"
                    ElseIf (myuri.ToString.Contains("favorites.html")) Then
                        id = "favorites"
                    ElseIf (myuri.ToString.Contains("about.html")) Then
                        id = "about"
                    End If
                Else
                    For Each N As Object In sp
                        id += N
                    Next
                End If

                ' With no cached PNG for this id, the live browser control is drawn into a bitmap
                ' at its current size.
                If Not (File.Exists(Application.StartupPath & "\screenshots\" & id & ".png")) Then

                    Dim bmp As New Bitmap(mytab.browser.Width, mytab.browser.Height)
                    mytab.browser.DrawToBitmap(bmp, New Rectangle(0, 0, mytab.browser.Width, mytab.browser.Height))
                    ' Clone gives the picture box its own copy of the drawn bitmap.
                    PictureBox1.Image = bmp.Clone

                Else
                    ' Cached files are loaded only for URIs that have a host; for hostless pages
                    ' PictureBox1 keeps the image it already had.
                    If Not myuri.Host = "" Then
                        PictureBox1.Image = ImageFromFile(Application.StartupPath & "\screenshots\" & id & ".png")
                    End If
                End If
                ' PictureBox2 gets the same image, and the print handler reads it from there.
                PictureBox2.Image = PictureBox1.Image
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads myurl into an offscreen Awesomium view the size of the screen. When loading ends it
    ''' saves the surface as screenshots\&lt;urlnew&gt;.png, creating the folder if needed, and
    ''' returns the image read back from that file. urlnew only names the file.
    ''' </summary>
    Function GetScreenshot2(urlnew As String) As Image
        Dim r As Rectangle = My.Computer.Screen.Bounds

        Dim webView As WebView
        webView = WebCore.CreateWebView(r.Width, My.Computer.Screen.Bounds.Height)
        AddHandler webView.LoadingFrameComplete, AddressOf DocDone
        webView.Source = New Uri(myurl)
        ' DoEvents keeps the UI thread handling messages during the wait, and the loop checks
        ' IsLoading every 10 ms.
        While (webView.IsLoading)
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Dim c As BitmapSurface = webView.Surface

        If Not IO.Directory.Exists(Application.StartupPath & "\screenshots") Then
            IO.Directory.CreateDirectory(Application.StartupPath & "\screenshots")
        End If
        c.SaveToPNG(Application.StartupPath & "\screenshots\" & urlnew & ".png")
        Return ImageFromFile(Application.StartupPath & "\screenshots\" & urlnew & ".png")
    End Function

    Public Sub DocDone(sender As Object, e As FrameEventArgs)

    End Sub

    ''' <summary>
    ''' Asks for confirmation before WriteMessage runs.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles send.Click
        Dim result As DialogResult = ShowMessage("Share", "Really send message?", My.Resources.share2, Me, "Send email", True, False)
        If result = Windows.Forms.DialogResult.OK Then
            WriteMessage()
        End If
    End Sub

    Sub WriteMessage()
        Dim s = AppSettings.EmailAddress
        Dim sp = s.Split("@")
        Dim userinfo = sp(sp.Length - 1)
        Try
            ' An empty sender box, or one without "@", shows a prompt and opens settings on its
            ' second tab with the address field focused. An open settings form is reused if one
            ' exists, and the send stops.
            If TextBox1.Text = "" Or TextBox1.Text.Contains("@") = False Then
                ShowMessage("Share", "Please enter your email address!", My.Resources.share2, Me, "OK", False, False)
                For Each frm As Form In Application.OpenForms
                    If frm.Name = "SettingsForm" Then
                        frm.Show()
                        frm.BringToFront()
                        CType(frm, Settings).SettingsTab1.SelectedIndex = 1
                        CType(frm, Settings).emailaddress.Focus()
                        Return
                    End If
                Next
                Dim Setts As New Settings
                Setts.Show()
                Setts.BringToFront()
                Setts.SettingsTab1.SelectedIndex = 1
                Setts.emailaddress.Focus()
                Return
            ElseIf ListBox1.Items.Count = 0 Then
                ShowMessage("Share", "You need at least one recipient!", My.Resources.MelvaTra, Me, "OK", False, False)
                Return
            End If
        Catch ex As Exception
            Console.Write(ex.ToString)
            Return
        End Try

        Dim m As New MailMessage

        ' From uses the text box, while the login below uses the stored settings address.
        m.From = New MailAddress(TextBox1.Text)

        For Each N In ListBox1.Items
            m.To.Add(N)
        Next

        ' An empty subject needs explicit confirmation; declining drops the message.
        If TextBox3.TextLength = 0 Then
            Dim result As DialogResult = ShowMessage("Share", "Send without subject?", My.Resources.share2, Me, "Go ahead", True, False)
            If result <> Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If
        m.Subject = TextBox3.Text
        m.Body = RichTextBox1.Text

        If CheckBox1.Checked Then
            m.IsBodyHtml = True
        Else
            m.IsBodyHtml = False
        End If

        ' Attachment paths whose files no longer exist are skipped, so they do not stop the send.
        If ListBox2.Items.Count > 0 Then

            For Each attachthis As String In ListBox2.Items
                If File.Exists(attachthis) Then
                    m.Attachments.Add(New Attachment(attachthis))
                End If
            Next

        End If

        Dim S1 As New SmtpClient

        ' Port starts at 587 and some domains change it. The aol.com branch shows a message and
        ' returns before sending, and any domain not listed shows an error and returns.
        S1.Port = 587
        Select Case userinfo
            Case "gmail.com"
                S1.Host = "smtp.gmail.com"
            Case "yahoo.com"
                S1.Host = "smtp.mail.yahoo.com"
                S1.Port = 587
            Case "hotmail.com"
                S1.Host = "smtp.live.com"
                S1.Port = 587
            Case "live.com"
                S1.Host = "smtp.live.com"
                S1.Port = 587
            Case "outlook.com"
                S1.Host = "smtp.live.com"
                S1.Port = 587
            Case "aol.com"
                S1.Host = "smtp.aol.com"
                S1.Port = 465
                ShowMessage("Email failure", "Sorry! AOL is giving us dumb errors. Please try an account supported by Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter (in settings).", My.Resources.share2, Me, "OK", False, False)
                Return
            Case "charter.net"
                S1.Host = "smtp.charter.net"
                S1.Port = 25
            Case "comcast.net"
                S1.Host = "smtp.comcast.net"
                S1.Port = 587
            Case Else
                ShowMessage("Email failure", "Invalid email address. Please enter one with an address of Gmail, Yahoo, Hotmail/Live/Outlook.com, Comcast, or Charter (in settings)", SystemIcons.Error.ToBitmap(), Me, "OK", False, False)
                Return
        End Select
        ' Logs in with the stored address and password, with SSL on for every host chosen above.
        S1.UseDefaultCredentials = False
        S1.Credentials = New System.Net.NetworkCredential(AppSettings.EmailAddress, AppSettings.EmailPassword)
        S1.EnableSsl = True
        Try
            ' The result is shown through the main form's notification, with the exception message
            ' on failure.
            S1.Send(m)
            MainForm.NotifyUser("Your Email has been sent sucessfully!", My.Resources.share2, Nothing, "", Nothing)
        Catch ex As Exception
            MainForm.NotifyUser("Send failure: " & ex.Message, SystemIcons.Error.ToBitmap, Nothing, "", Nothing)
        End Try
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles attach.Click
        Dim filedialog As New OpenFileDialog
        filedialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        With filedialog
            .Multiselect = True

            ' Every selected file path is added as is; duplicates are not checked.
            If .ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                For Each FileNam In .FileNames
                    ListBox2.Items.Add(FileNam)
                Next
            End If
            .Dispose()
        End With
    End Sub

    Private Sub ExButton1_Click(sender As System.Object, e As System.EventArgs) Handles addto.Click
        ' The address is added as typed; InputBox returns an empty string when cancelled.
        ListBox1.Items.Add(InputBox("Enter an email address: ", "", "", -1, -1))
    End Sub

    Private Sub ExButton2_Click(sender As System.Object, e As System.EventArgs) Handles removeto.Click
        If ListBox1.Items.Count > 0 Then
            Try
                ' The selected address is removed only after the user confirms.
                Dim result As DialogResult = ShowMessage("Emailing", "Really remove address """ & ListBox1.SelectedItem.ToString & """?", My.Resources.address_book, Me, "Remove", True, False)
                If result = Windows.Forms.DialogResult.OK Then
                    ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                End If
            Catch ex As System.ArgumentOutOfRangeException
                ShowMessage("Emailing", "Please select an address!", My.Resources.address_book, Me, "OK", False, False)
            End Try
        End If
    End Sub

    Private Sub ExButton3_Click(sender As System.Object, e As System.EventArgs) Handles removeatt.Click
        If ListBox2.Items.Count > 0 Then
            Try
                Dim result As DialogResult = ShowMessage("Emailing", "Really remove attachment """ & ListBox2.SelectedItem.ToString & """?", My.Resources.file4, Me, "Remove", True, False)
                If result = Windows.Forms.DialogResult.OK Then
                    ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
                End If
            Catch ex As System.ArgumentOutOfRangeException
                ShowMessage("Emailing", "Please select an attachment!", My.Resources.file4, Me, "OK", False, False)
            End Try
        End If
    End Sub

    Private Sub ExButton6_Click(sender As System.Object, e As System.EventArgs)
        ' Selects the third page of TabControl1.
        TabControl1.SelectedIndex = 2
    End Sub

    Private Sub ExButton4_Click(sender As System.Object, e As System.EventArgs) Handles saveimg.Click
        Try
            Dim s As New SaveFileDialog
            s.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            s.Filter = "JPEG |*.jpeg|GIF |*.gif|PNG |*.png|Bitmap |*.bmp"
            If s.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' FilterIndex counts from 1 in filter order, so 1 is JPEG and 4 is bitmap. The
                ' image is saved in that format whatever extension the user typed.
                Select Case s.FilterIndex
                    Case 1
                        PictureBox1.Image.Save(s.FileName, Imaging.ImageFormat.Jpeg)
                    Case 2
                        PictureBox1.Image.Save(s.FileName, Imaging.ImageFormat.Gif)
                    Case 3
                        PictureBox1.Image.Save(s.FileName, Imaging.ImageFormat.Png)
                    Case 4
                        PictureBox1.Image.Save(s.FileName, Imaging.ImageFormat.Bmp)
                End Select
                MainForm.NotifyUser("Screenshot saved successfully at " & s.FileName, My.Resources.share2, Nothing, "", Nothing)
                ' Opens the saved file in Paint and keeps its path for the attach-screenshot
                ' button.
                Process.Start("mspaint.exe", s.FileName)
                screenshotpath = s.FileName
            End If
            s.Dispose()
        Catch ex As Exception
            ShowMessage("Screenshot Error", "An error occured when saving!", SystemIcons.Error.ToBitmap, Me, "OK", False, False)
        End Try
    End Sub

    Private Sub ExButton5_Click(sender As System.Object, e As System.EventArgs) Handles sendimg.Click
        If screenshotpath = "" Then
            ' With no saved screenshot yet, the save dialog runs first. Then the path is added to
            ' the attachments and the first tab is selected.
            saveimg.PerformClick()
        End If
        ListBox2.Items.Add(screenshotpath)
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub ExButton7_Click(sender As System.Object, e As System.EventArgs) Handles print.Click
        ' A hidden WebBrowser loads myurl while messages are pumped until it is no longer busy.
        ' Then it shows the print dialog and is disposed.
        Dim wb As New WebBrowser
        wb.ScriptErrorsSuppressed = True
        wb.Navigate(myurl)
        While wb.IsBusy
            Application.DoEvents()
        End While
        wb.ShowPrintDialog()
        wb.Dispose()
    End Sub

    Private Sub ExButton8_Click(sender As System.Object, e As System.EventArgs) Handles printimg.Click
        ' Pages print in landscape; the PrintPage handler draws the image.
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The image is scaled to the page less 10 px and drawn at (5, 5), leaving a 5 px border. A
        ' 1100x850 page gives a 1090x840 image.
        e.Graphics.DrawImage(ResizeImage(PictureBox2.Image, New Size(e.PageBounds.Size.Width - 10, e.PageBounds.Size.Height - 10), True), New Point(5, 5))
    End Sub

    Private Sub ExButton9_Click(sender As System.Object, e As System.EventArgs) Handles changeadd.Click
        Dim SETTT As New Settings
        ' Opens settings modally on its email tab, then reloads the sender box from settings once
        ' it closes.
        SETTT.SettingsTab1.SelectedIndex = 1
        SETTT.emailaddress.Focus()
        SETTT.ShowDialog()
        SETTT.Dispose()
        TextBox1.Text = AppSettings.EmailAddress
    End Sub

    Private Sub ExButton1_Click_1(sender As System.Object, e As System.EventArgs) Handles fb.Click
        ' Each share button opens a service's share URL with the page URL appended into a new
        ' main-window tab. It then closes this dialog, and FormClosed brings the main window back.
        MainForm.GetMainformHook.TabControl1.AddTab("https://www.facebook.com/sharer/sharer.php?u=" & myurl, True)
        Me.Close()
    End Sub

    Private Sub ExButton2_Click_1(sender As System.Object, e As System.EventArgs) Handles twitter.Click
        ' The page title from the tab's browser and the URL are joined straight into the query
        ' string.
        MainForm.GetMainformHook.TabControl1.AddTab("http://twitter.com/share?text=" & mytab.browser.Title & "&url=" & myurl, True)
        Me.Close()
    End Sub

    Private Sub ExButton3_Click_1(sender As System.Object, e As System.EventArgs) Handles googleplus.Click
        MainForm.GetMainformHook.TabControl1.AddTab("https://plus.google.com/share?url=" & myurl, True)
        Me.Close()
    End Sub

    Private Sub ExButton1_Click_2(sender As System.Object, e As System.EventArgs) Handles linkedin.Click
        MainForm.GetMainformHook.TabControl1.AddTab("https://www.linkedin.com/shareArticle?mini=true&url=" & myurl & "&title=" & mytab.browser.Title & "&summary=&source=", True)
        Me.Close()
    End Sub

End Class
