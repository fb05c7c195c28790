' A flat, self-painted button-like control with an optional icon. Mouse enter and leave toggle
' isin and request a repaint, and OnPaint chooses among four looks from isin and whether an Image
' is set. Setting Image also rebuilds the DodgerBlue hover copy through SetPixels, so the two
' images stay paired.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class MenuButton
    Inherits Control

    Private _text As String
    Public Overrides Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            ' Setting Text, like TextCentered and ImagePadding, does not call Invalidate; the new
            ' value appears at the next repaint.
            _text = value
        End Set
    End Property

    Private _txtcentered As Boolean = False
    Public Property TextCentered As Boolean
        Get
            Return _txtcentered
        End Get
        Set(value As Boolean)
            _txtcentered = value
        End Set
    End Property

    Private _img As Image = My.Resources.MelvaTra
    ''' <summary>
    ''' The hover copy is derived from the default image at construction and rebuilt in the Image
    ''' setter whenever the image changes.
    ''' </summary>
    Private HoverImage As Image = SetPixels(Color.DodgerBlue, _img)
    Public Property Image As Image
        Get
            Return _img
        End Get
        Set(value As Image)
            _img = value
            HoverImage = SetPixels(Color.DodgerBlue, _img)
        End Set
    End Property

    Private _imgpadd As Integer = 5
    Public Property ImagePadding As Integer
        Get
            Return _imgpadd
        End Get
        Set(val As Integer)
            _imgpadd = val
        End Set
    End Property

    Public Sub New()
        Font = New Font("Segoe UI", 9)
        ' With UserPaint and AllPaintingInWmPaint the control does all its drawing in OnPaint,
        ' skipping the separate background erase.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        Cursor = Cursors.Hand
    End Sub
    Public isdown As Boolean = False, isin As Boolean = False

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Using df As New StringFormat
            df.LineAlignment = StringAlignment.Center
            df.Trimming = StringTrimming.EllipsisCharacter
            ' Without TextCentered the text keeps the StringFormat default near alignment.
            If Me.TextCentered = True Then
                df.Alignment = StringAlignment.Center
            End If
            ' With an icon the text box starts at x = Height, leaving a square icon slot on the
            ' left: at Height 32 and ImagePadding 5 the icon is 22 by 22 at (5,5) and the text
            ' runs from x 32 to Width - 8.
            If Not Me.Image Is Nothing Then
                If isin = True Then
                    e.Graphics.FillRectangle(Brushes.WhiteSmoke, ClientRectangle)
                    e.Graphics.DrawString(Text, Font, Brushes.Black, New Rectangle(Height, 5, Width - 8 - Height, Height - 9), df)
                    e.Graphics.DrawImage(ResizeImage(HoverImage, New Size(Me.Height - 2 * ImagePadding, Me.Height - 2 * ImagePadding), True), New Point(ImagePadding, ImagePadding))
                Else
                    e.Graphics.Clear(Color.White)
                    e.Graphics.DrawString(Text, Font, Brushes.DarkGray, New Rectangle(Height, 5, Width - Height - 8, Height - 9), df)
                    e.Graphics.DrawImage(ResizeImage(Image, New Size(Me.Height - 2 * ImagePadding, Me.Height - 2 * ImagePadding), True), New Point(ImagePadding, ImagePadding))
                End If
            Else
                ' Without an icon the whole face turns DodgerBlue with white text on hover, and
                ' the text box starts 5 pixels in.
                If isin = True Then
                    e.Graphics.FillRectangle(Brushes.DodgerBlue, ClientRectangle)
                    e.Graphics.DrawString(Text, Font, Brushes.White, New Rectangle(5, 5, Width - 8, Height - 9), df)
                Else
                    e.Graphics.Clear(Color.White)
                    e.Graphics.DrawString(Text, Font, Brushes.Black, New Rectangle(5, 5, Width - 8, Height - 9), df)
                End If
            End If
        End Using
    End Sub
    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        MyBase.OnMouseEnter(e)
        ' isin decides which look OnPaint draws; Invalidate schedules a repaint so the hover
        ' change shows.
        isin = True
        Invalidate()

    End Sub
    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        MyBase.OnMouseLeave(e)
        isin = False
        Invalidate()

    End Sub
End Class
