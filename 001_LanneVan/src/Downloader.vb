''' <summary>
''' Dialog that collects a URL and a destination folder, creates a DownloadThread for them and then
''' closes. Button1 fills the folder box from a folder browser. downloadbtn validates both boxes,
''' completes the URL, builds the target file path and calls GetDownloads on the Downloads form held
''' in myfrm. Any exception during that setup shows an error message and leaves the dialog open.
''' However the dialog closes, FormClosed brings a window back to the front.
''' </summary>
Public Class Downloader
    Public WithEvents myfrm As Downloads
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal frm As Downloads)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myfrm = frm
    End Sub
    Private Sub Downloader_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' The OpenForms name lookup returns Nothing when no Downloads form is open, so the
            ' call throws and the catch falls back to MainForm.
            Application.OpenForms("Downloads").Show()
            Application.OpenForms("Downloads").BringToFront()
        Catch ex As Exception
            Application.OpenForms("MainForm").Show()
            Application.OpenForms("MainForm").BringToFront()
        End Try
        
    End Sub
    Private Sub Downloader_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.TransparencyKey = Nothing
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
again:
        Try
            If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                TextBox2.Text = FolderBrowserDialog1.SelectedPath
            End If
            FolderBrowserDialog1.Dispose()
        Catch ex As Exception
            ' If the dialog throws, it is replaced with a fresh one and the whole selection is
            ' retried from the label.
            FolderBrowserDialog1 = New FolderBrowserDialog
            GoTo again
        End Try
    End Sub

    Private Sub downloadbtn_Click(sender As Object, e As EventArgs) Handles downloadbtn.Click
        Try
            ' Both the URL box and the folder box must contain non-whitespace text.
            If Not (String.IsNullOrWhiteSpace(TextBox1.Text) Or String.IsNullOrWhiteSpace(TextBox2.Text)) Then
                Try
                    If Not TextBox1.Text.StartsWith("http") Then
                        TextBox1.Text = "http://" + TextBox1.Text
                    End If
                    Dim dt As New DownloadThread(TextBox1.Text, TextBox2.Text & "\" & IO.Path.GetFileName(TextBox1.Text))
                    TextBox1.Enabled = Not (((TextBox2.Enabled = Button1.Enabled) = downloadbtn.Enabled) = cancelbtn.Enabled)
                    myfrm.GetDownloads()
                    Me.Close()
                Catch ex As Exception
                    MessageBox.ShowMessage("Downloader", "An error occured! Please check the url and save paths.", My.Resources.cloud_download, Me, "OK", False, False)
                End Try
            Else
                MessageBox.ShowMessage("Downloader", "You cannot leave fields blank!", SystemIcons.Information.ToBitmap, Me, "OK", False, False)
            End If
        Catch ex As Exception
            MessageBox.ShowMessage("Downloader", "An error occured! Please check the url and save paths.", My.Resources.cloud_download, Me, "OK", False, False)
        End Try
        
    End Sub

    Private Sub Label3_Paint(sender As Object, e As PaintEventArgs) Handles Label3.Paint
        ' Draws a silver rule along the label's bottom pixel row, running the full form width.
        e.Graphics.DrawLine(Pens.Silver, 0, Label3.Height - 1, Me.Width, Label3.Height - 1)
    End Sub

    Private Sub cancelbtn_Click(sender As Object, e As EventArgs) Handles cancelbtn.Click
        Me.Close()
    End Sub
End Class
