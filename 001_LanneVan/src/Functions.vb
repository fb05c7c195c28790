Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net

''' <summary>
''' Colour, image and address helpers shared by the whole browser. They are called both
''' unqualified and as Functions.X; the app centre reaches ImageFromFile through its reference.
''' </summary>
Public Module Functions

    ''' <summary>
    ''' The program's version as text, for the user agent and the new tab page.
    ''' </summary>
    Public ReadOnly Property AppVersion As String
        Get
            Return My.Application.Info.Version.ToString
        End Get
    End Property

    ''' <summary>
    ''' The mean of two colours. Without a second colour the first is blended with white, so
    ''' AvgColor(Black) is (127, 127, 127) and each further call lightens it again.
    ''' </summary>
    Public Function AvgColor(ByVal c As Color, Optional ByVal c2 As Color = Nothing) As Color
        If c2 = Color.Empty Then c2 = Color.White
        Return Color.FromArgb((CInt(c.R) + c2.R) \ 2, (CInt(c.G) + c2.G) \ 2, (CInt(c.B) + c2.B) \ 2)
    End Function

    ''' <summary>
    ''' Adds offset to each of R, G and B, kept within 0..255, so WhiteSmoke + 20 stays white and a
    ''' negative offset darkens.
    ''' </summary>
    Public Function ColorFromRGBOffsetUp(ByVal c As Color, ByVal offset As Integer) As Color
        Return Color.FromArgb(Math.Max(0, Math.Min(255, c.R + offset)), Math.Max(0, Math.Min(255, c.G + offset)), Math.Max(0, Math.Min(255, c.B + offset)))
    End Function

    ''' <summary>
    ''' White (255, 255, 255) for dark colours and black for bright ones, the same rule as
    ''' AddTheme's private copy. Callers compare the result with Color.FromArgb(255, 255, 255).
    ''' </summary>
    Public Function ContrastColor(ByVal color__1 As Color) As Color
        Dim dIntensity As Double
        Dim luma As Integer = 0

        ' Intensity is 1 minus weighted luminance; from 0.5 up the colour counts as dark.
        dIntensity = 1 - ((0.299 * color__1.R + 0.587 * color__1.G + 0.114 * color__1.B) / 255)
        If dIntensity < 0.5 Then
            luma = 0
        Else
            luma = 255
        End If
        Return Color.FromArgb(luma, luma, luma)
    End Function

    ''' <summary>
    ''' A copy of the icon with every pixel that is not fully transparent set to c. Each pixel keeps
    ''' its alpha, so soft edges stay soft. The original image is left as it was.
    ''' </summary>
    Public Function SetPixels(ByVal c As Color, ByVal img As Image) As Image
        Dim bmp As New Bitmap(img)
        For x As Integer = 0 To bmp.Width - 1
            For y As Integer = 0 To bmp.Height - 1
                Dim a As Integer = bmp.GetPixel(x, y).A
                If a > 0 Then bmp.SetPixel(x, y, Color.FromArgb(a, c))
            Next
        Next
        Return bmp
    End Function

    ''' <summary>
    ''' A new image of exactly the given size. With keepAspect the picture is scaled to fit and
    ''' centred, leaving the rest transparent; otherwise it is stretched. Nothing gives Nothing (a
    ''' favicon that could not be fetched).
    ''' </summary>
    Public Function ResizeImage(ByVal img As Image, ByVal size As Size, ByVal keepAspect As Boolean) As Image
        If img Is Nothing Then Return Nothing
        Dim rect As New Rectangle(0, 0, size.Width, size.Height)
        If keepAspect Then
            Dim scale As Double = Math.Min(size.Width / img.Width, size.Height / img.Height)
            Dim w As Integer = CInt(img.Width * scale), h As Integer = CInt(img.Height * scale)
            rect = New Rectangle((size.Width - w) \ 2, (size.Height - h) \ 2, w, h)
        End If
        Dim bmp As New Bitmap(size.Width, size.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(img, rect)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Loads an image into memory and closes the file at once, so themes and screenshots can be
    ''' deleted or overwritten while shown. A missing file throws FileNotFoundException, which
    ''' callers catch to fall back to another picture.
    ''' </summary>
    Public Function ImageFromFile(ByVal path As String) As Image
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
            Using img As Image = Image.FromStream(fs)
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The image as PNG in Base64, for "data:image/png;base64," sources.
    ''' </summary>
    Public Function ImageToBase64String(ByVal img As Image) As String
        Using ms As New MemoryStream
            img.Save(ms, ImageFormat.Png)
            Return Convert.ToBase64String(ms.ToArray)
        End Using
    End Function

    ''' <summary>
    ''' The site's /favicon.ico, cached per host as favicons\host.png beside the program (Settings
    ''' clears that folder). It runs on a BackgroundWorker; a failed or slow request (5 s) gives
    ''' Nothing.
    ''' </summary>
    Public Function GetFavicon(ByVal url As String) As Image
        Try
            Dim u As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, u) Then u = New Uri("http://" & url)
            Dim cache As String = Application.StartupPath & "\favicons\" & u.Host & ".png"
            If File.Exists(cache) Then Return ImageFromFile(cache)
            Dim request As HttpWebRequest = CType(WebRequest.Create(u.GetLeftPart(UriPartial.Authority) & "/favicon.ico"), HttpWebRequest)
            request.Timeout = 5000
            request.ReadWriteTimeout = 5000
            Using response As WebResponse = request.GetResponse(), ms As New MemoryStream
                response.GetResponseStream().CopyTo(ms)
                Using ico As Image = Image.FromStream(ms)
                    Dim bmp As New Bitmap(ico)
                    Directory.CreateDirectory(Application.StartupPath & "\favicons")
                    Using fs As New FileStream(cache, FileMode.Create)
                        bmp.Save(fs, ImageFormat.Png)
                    End Using
                    Return bmp
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The search address for text with AppSettings.SearchEngine: one of the names Settings stores,
    ''' or any other text, which is taken as an address prefix such as "https://example.com/?q="
    ''' (general.ini keeps its "=" as "*").
    ''' </summary>
    Public Function GoogleSearchURL(ByVal text As String, ByVal engine As String) As String
        Dim q As String = Uri.EscapeDataString(text)
        Select Case engine
            Case "Google"
                Return "https://www.google.com/search?q=" & q
            Case "Yahoo"
                Return "https://search.yahoo.com/search?p=" & q
            Case "Bing"
                Return "https://www.bing.com/search?q=" & q
            Case "Google Images"
                Return "https://www.google.com/search?tbm=isch&q=" & q
            Case "Youtube"
                Return "https://www.youtube.com/results?search_query=" & q
            Case "Wikipedia"
                Return "https://en.wikipedia.org/wiki/Special:Search?search=" & q
            Case Else
                Return engine & q
        End Select
    End Function

End Module
