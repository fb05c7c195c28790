Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class ACItem
    ''' <summary>
    ''' mynt is the tab this row belongs to; its urlbar, browser and AutoCompleteLB are used for
    ''' selection and navigation.
    ''' </summary>
    Public myurl As String, myimg As Image, mytext As String, mynt As NewTab
    Private myinvertimg As Image
    Private _issel As Boolean = False

    Public Property IsSelected As Boolean
        Get
            Return _issel
        End Get
        Set(value As Boolean)
            _issel = value
            Invalidate()
            ' Every True assignment copies myurl into the address bar, so moving the keyboard
            ' highlight shows the URL there; setting False leaves the bar as it was.
            If _issel = True Then
                mynt.urlbar.Text = myurl
            End If
        End Set
    End Property
    Public Sub New(text As String, url As String, img As Image, frm As NewTab)
        MyBase.New()
        InitializeComponent()
        mytext = text
        myurl = url
        myimg = img
        mynt = frm
        Invalidate()
        ' Docking to Top stacks the rows inside the ACBox, which sizes itself from their count.
        Me.Dock = DockStyle.Top
    End Sub

    Private Sub ACItem_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The row owns its icon: disposing the row, as the click handler does for every row, also
        ' disposes the image passed to the constructor.
        myimg.Dispose()
    End Sub

    Private Sub ACItem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub ABItem_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim df As New StringFormat With {.FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        If IsSelected Then
            e.Graphics.Clear(AvgColor(AvgColor(Color.DodgerBlue)))
        Else
            e.Graphics.Clear(Me.BackColor)
        End If
        ' Text starts just right of a square icon slot as wide as the row is tall and is
        ' vertically centred: for a 30-pixel row it begins at x = 32, y = 15, beside a 24 by 24
        ' icon drawn at (3,3).
        e.Graphics.DrawString(mytext, New Font("segoe ui", 11), Brushes.Black, New Point(Me.Height + 2, Me.Height / 2), df)
        e.Graphics.DrawImage(ResizeImage(myimg, New Size(Me.Height - 6, Me.Height - 6), True), New Point(3, 3))
    End Sub

    Private Sub ACItem_Click(ByVal sender As Object, e As EventArgs) Handles Me.MouseDown
        ' Selecting first puts myurl into the urlbar, so the text read next is this row's URL, not
        ' what the user had typed.
        mynt.AutoCompleteLB.SelectItem(Me)
        Dim nextt As String = mynt.urlbar.Text
        If nextt.StartsWith("EXT:") Then
            Dim any As Boolean = False
            ' Every extension in ExtensionsList whose path contains the text after EXT: is run, so
            ' one entry can start several; the urlbar is then set back to the current page
            ' address.
            For Each ex As Extension In mynt.ExtensionsList
                If ex.mypath.Contains(nextt.Replace("EXT:", "")) = True Then
                    ex.Run()
                    mynt.urlbar.Text = mynt.browser.Source.ToString
                    any = True
                End If
            Next
            If any = False Then
                MainForm.NotifyUser("You must enable the extension first!", My.Resources.puzzle, Sub() ABWindows.Open(ABWindows.ABWindow.Extensions, False), "Manage...", Nothing)
            End If
            Exit Sub
        End If

        If nextt.ToLower.StartsWith("melvatra://") Then
            If nextt.ToLower.EndsWith("newtab") Then
                mynt.browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\newtab.html")
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("history") Then
                mynt.browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\history.html")
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("about") Then
                mynt.browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\about.html")
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("favorites") Then
                mynt.browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\favorites.html")
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("inspector") Then
                mynt.browser.Source = New Uri("http://127.0.0.1:9337/")
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("editor") Then
                mynt.browser.Source = New Uri("file:///" & Application.StartupPath & "\newtab\editor\editor.html")
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("restart") Then
                ' The session is saved before the program restarts or the form closes.
                mynt.mytab.SaveSession()
                Program.Restart()
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("exit") Then
                mynt.mytab.SaveSession()
                mynt.mytab.ParentForm.Close()
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("data") Then
                ' Ends the handler without navigating and, like every early exit here, without
                ' clearing the suggestion rows.
                Exit Sub
            ElseIf nextt.ToLower.EndsWith("error") Then
                mynt.browser.LoadHTML("<!DOCTYPE html> <html> <head><title>Error!</title></head> <body name=""MelvaTra Error"" bgcolor=""lightgray""><center style=""position: relative;top: 50%;transform:translateY(-50%);""> <h1 style=""font-family:'segoe ui';font-size:150%"">Well, this ain't good.!</h1><br><br><h2 style=""font-family:'segoe ui';font-size:120%"">MelvaTra could not load the requested page!<br>It seems you have entered an invalid URL. Please try another site.<br><br><a href=""https://www.google.com/"">Go to Google!</a><br><a href=""http://browser-home.example/"">Or to the MelvaTra homepage!</a></h2> </center></body> </html>")
                mynt.urlbar.Text = "melvatra://error"
                Exit Sub
            End If
        End If

        ' Text counts as an address when it has a space, one of the listed domain fragments or a
        ' scheme; a plain word such as weather leaves x False and goes to the search engine.
        Dim x As Boolean = (nextt.Contains(" ") Or nextt.Contains(".com") Or nextt.Contains(".co") Or nextt.Contains(".ca") Or nextt.Contains(".tk") Or nextt.Contains(".net") Or nextt.Contains(".org") Or nextt.Contains(".gov") Or nextt.Contains(".edu") Or nextt.Contains(".mil") Or nextt.Contains(".us") Or nextt.Contains(".info") Or nextt.Contains(".tel") Or nextt.Contains(".travel") Or nextt.Contains(".k12") Or nextt.Contains(".sc") Or nextt.Contains("file:///") Or nextt.StartsWith("http://") Or nextt.StartsWith("https://") Or nextt.StartsWith("file:///"))
        If x = False Then
            Try
                Dim s As String = GoogleSearchURL(nextt, AppSettings.SearchEngine)
                mynt.browser.Source = New Uri(s)
            Catch ex As Exception
                MainForm.ShowErrorNoti(ex.ToString)
            End Try
        Else
            ' vb.net would pass the .net check, so it is searched for instead of opened.
            If nextt.Contains("vb.net") Then
                Dim vb As String = GoogleSearchURL(nextt, AppSettings.SearchEngine)
                mynt.browser.Source = New Uri(vb)
                Exit Sub
            End If
            Try
                mynt.browser.Source = New Uri(nextt)
            Catch exx As UriFormatException
                Try
                    mynt.browser.Source = New Uri("http://" & nextt)
                Catch ex4 As UriFormatException
                    mynt.browser.Source = New Uri(GoogleSearchURL(nextt, AppSettings.SearchEngine))
                End Try
            End Try
        End If

        nextt = Nothing

        ' Counts down because disposing a control removes it from Parent.Controls and shifts the
        ' later indices; this row is skipped so Parent stays reachable until the loop ends.
        For i = Me.Parent.Controls.Count - 1 To 0 Step -1
            If Me.Parent.Controls(i) IsNot Me Then
                Me.Parent.Controls(i).Dispose()
            End If
        Next

        ' Disposing this row last leaves the suggestion box with no rows.
        Me.Dispose()
    End Sub

    Private Sub ACItem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.BackColor = Color.White
    End Sub
End Class
