Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

''' <summary>
''' A button painted wholly in OnPaint: a vertical gradient from Color1 to Color2 inside a border,
''' both taken from the current state (normal, hover, pressed), with corners rounded by
''' CornerRadius. The image sits in a square at the left, or in the middle with CenterImage or
''' IsExtension; the text is centred or, with TextCentered off, starts after that square. As in
''' MenuButton, the colour setters do not call Invalidate, so changes show on the next repaint.
''' This file is also compiled into NotiCenter, so it uses nothing else of the browser.
''' </summary>
Public Class ExButton
    Inherits Button

    Enum ButtonType
        Simple
        Primary
        Secondary
        Custom
    End Enum

    Public Property NormalColor1 As Color = Color.WhiteSmoke
    Public Property NormalColor2 As Color = SystemColors.Control
    Public Property NormalBorder As Color = Color.Silver
    Public Property HoverColor1 As Color = Color.WhiteSmoke
    Public Property HoverColor2 As Color = Color.WhiteSmoke
    Public Property HoverBorder As Color = Color.Silver
    Public Property MouseDownColor1 As Color = Color.Silver
    Public Property MouseDownColor2 As Color = Color.Silver
    Public Property MouseDownBorder As Color = Color.DarkGray
    Public Property CornerRadius As Integer = 0
    ''' <summary>
    ''' True leaves the painting to Button itself, so the button looks like a plain one.
    ''' </summary>
    Public Property UserPainted As Boolean = False
    ''' <summary>
    ''' True shrinks an image taller than the button (less 4 px each side) to fit; False draws it
    ''' at its own size.
    ''' </summary>
    Public Property ScaleImageDown As Boolean = True
    Public Property CenterImage As Boolean = False
    Public Property TextCentered As Boolean = True
    ''' <summary>
    ''' The extension toolbar look: the icon centred and at most 20 px, the size extension icons are
    ''' loaded at.
    ''' </summary>
    Public Property IsExtension As Boolean = False

    Private _scheme As ButtonType = ButtonType.Simple
    ''' <summary>
    ''' Simple, Primary and Secondary set every state colour and the text colour (grey, blue with
    ''' white text, grey with blue text and a blue hover border). Custom keeps the colours as they
    ''' are. The designers write the colours after the scheme, so theirs win.
    ''' </summary>
    Public Property ButtonScheme As ButtonType
        Get
            Return _scheme
        End Get
        Set(value As ButtonType)
            _scheme = value
            Select Case value
                Case ButtonType.Simple, ButtonType.Secondary
                    NormalColor1 = Color.WhiteSmoke
                    NormalColor2 = SystemColors.Control
                    NormalBorder = Color.Silver
                    HoverColor1 = Color.WhiteSmoke
                    MouseDownColor1 = Color.Silver
                    MouseDownColor2 = Color.Silver
                    MouseDownBorder = Color.DarkGray
                    If value = ButtonType.Simple Then
                        HoverColor2 = Color.WhiteSmoke
                        HoverBorder = Color.Silver
                        ForeColor = Color.Black
                    Else
                        HoverColor2 = Color.AliceBlue
                        HoverBorder = Color.DodgerBlue
                        ForeColor = Color.DodgerBlue
                    End If
                Case ButtonType.Primary
                    NormalColor1 = Color.DodgerBlue
                    NormalColor2 = Color.DodgerBlue
                    NormalBorder = Color.Transparent
                    HoverColor1 = Color.FromArgb(65, 158, 250)
                    HoverColor2 = HoverColor1
                    HoverBorder = Color.Transparent
                    MouseDownColor1 = Color.FromArgb(25, 118, 210)
                    MouseDownColor2 = MouseDownColor1
                    MouseDownBorder = Color.Transparent
                    ForeColor = Color.White
            End Select
        End Set
    End Property

    Private isin As Boolean = False, isdown As Boolean = False

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If UserPainted Then
            MyBase.OnPaint(e)
            Exit Sub
        End If
        ' Pressed wins over hover, and both are cleared when the mouse leaves.
        Dim c1 As Color = NormalColor1, c2 As Color = NormalColor2, border As Color = NormalBorder
        If isdown Then
            c1 = MouseDownColor1
            c2 = MouseDownColor2
            border = MouseDownBorder
        ElseIf isin Then
            c1 = HoverColor1
            c2 = HoverColor2
            border = HoverBorder
        End If
        If CornerRadius > 0 Then e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using fill As GraphicsPath = RoundedPath(ClientRectangle), edge As GraphicsPath = RoundedPath(New Rectangle(0, 0, Width - 1, Height - 1)),
              b As New LinearGradientBrush(ClientRectangle, c1, c2, 90.0F), p As New Pen(border)
            e.Graphics.FillPath(b, fill)
            e.Graphics.DrawPath(p, edge)
        End Using
        e.Graphics.SmoothingMode = SmoothingMode.Default

        If Image IsNot Nothing Then
            ' A 30 px button gets at most a 22 px image, 4 px in from the left and centred upright.
            Dim w As Integer = Image.Width, h As Integer = Image.Height
            Dim most As Integer = If(IsExtension, 20, Height - 8)
            If (ScaleImageDown Or IsExtension) AndAlso (w > most Or h > most) AndAlso most > 0 Then
                Dim scale As Double = Math.Min(most / w, most / h)
                w = CInt(w * scale)
                h = CInt(h * scale)
            End If
            If CenterImage Or IsExtension Then
                e.Graphics.DrawImage(Image, New Rectangle((Width - w) \ 2, (Height - h) \ 2, w, h))
            Else
                e.Graphics.DrawImage(Image, New Rectangle((Height - w) \ 2, (Height - h) \ 2, w, h))
            End If
        End If

        Using df As New StringFormat, fore As New SolidBrush(ForeColor)
            df.LineAlignment = StringAlignment.Center
            df.Trimming = StringTrimming.EllipsisCharacter
            If TextCentered Then
                ' Texts such as "       Clear" lead with spaces to keep clear of the image.
                df.Alignment = StringAlignment.Center
                e.Graphics.DrawString(Text, Font, fore, ClientRectangle, df)
            Else
                Dim x As Integer = If(Image Is Nothing, 5, Height)
                e.Graphics.DrawString(Text, Font, fore, New Rectangle(x, 0, Width - x - 3, Height), df)
            End If
        End Using
    End Sub

    Private Function RoundedPath(ByVal r As Rectangle) As GraphicsPath
        Dim path As New GraphicsPath
        Dim d As Integer = Math.Min(CornerRadius * 2, Math.Min(r.Width, r.Height))
        If d <= 0 Then
            path.AddRectangle(r)
        Else
            path.AddArc(r.X, r.Y, d, d, 180, 90)
            path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            path.CloseFigure()
        End If
        Return path
    End Function

    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        ' The base calls keep the Button's own behaviour and its event handlers working.
        MyBase.OnMouseEnter(e)
        isin = True
        Invalidate()
    End Sub
    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        MyBase.OnMouseLeave(e)
        isin = False
        isdown = False
        Invalidate()
    End Sub
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left Then isdown = True
        Invalidate()
    End Sub
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        ' Cleared first, so a Click that opens a dialog does not leave the button drawn pressed.
        isdown = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub
End Class
