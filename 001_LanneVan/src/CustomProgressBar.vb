' Draws a horizontal bar whose filled part is proportional to Progress, with the text centred on
' top. Each property setter stores its value and calls Invalidate, and OnPaint reads them all back
' to redraw the whole control.
Imports System.Drawing.Drawing2D

Public Class CustomProgressBar
    Private _txt As String
    Public Property TextDisplayed() As String
        Get
            Return _txt
        End Get
        Set(ByVal value As String)
            _txt = value
            Invalidate()
        End Set
    End Property
    Private _prog As Integer
    Public Property Progress() As Integer
        Get
            Return _prog
        End Get
        Set(ByVal value As Integer)
            ' Stored without clamping; OnPaint draws values above 100 as a full bar.
            _prog = value
            Invalidate()
        End Set
    End Property
    Private _progcolor As Color
    Public Property ProgressColor() As Color
        Get
            Return _progcolor
        End Get
        Set(ByVal value As Color)
            _progcolor = value
            Invalidate()
        End Set
    End Property
    Private _bordercolor As Color
    Public Property BorderColor() As Color
        Get
            ' The getter returns Color.Transparent whatever was assigned, so the border pen in
            ' OnPaint uses that colour.
            Return Color.Transparent
        End Get
        Set(ByVal value As Color)
            _bordercolor = value
            Invalidate()
        End Set
    End Property
    Private _textcolor As Color
    Public Property TextColor As Color
        Get
            Return _textcolor
        End Get
        Set(value As Color)
            _textcolor = value
            Invalidate()
        End Set
    End Property

    Private paintrectangle As Rectangle
    ''' <summary>
    ''' Fill width is Width / 100 * Progress, with values over 100 treated as 100, then rounded by
    ''' CInt: a 150-pixel bar at 33 gives 1.5 * 33 = 49.5, which rounds to 50 pixels. The text is
    ''' centred on the control's midpoint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        'Clear BackColor
        e.Graphics.Clear(Me.BackColor)
        'Draw Border color
        e.Graphics.DrawRectangle(New Pen(BorderColor), paintrectangle)
        ' Fill background color
        e.Graphics.FillRectangle(New SolidBrush(Me.BackColor), paintrectangle)
        'Draw progress
        e.Graphics.FillRectangle(New SolidBrush(ProgressColor), New Rectangle(New Point(0, 0), New Size(CInt((Me.Width / 100) * IIf((Progress > 100), 100, Progress)), CInt(Me.Height))))
        'DrawText
        e.Graphics.DrawString(TextDisplayed, Me.Font, New SolidBrush(TextColor), New Point(CInt(Me.Width / 2), CInt(Me.Height / 2)), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
    End Sub
End Class
