' Owner-draws a tooltip with a gradient background, a blue frame, a 20x20 icon and bold text. The
' constructor wires Popup and Draw to handlers kept in fields. Popup enlarges the measured size to
' make room for the icon, and Draw paints everything itself. When the tooltip is disposed, the
' same handler objects are detached.
Imports System.Drawing.Imaging

Class CustomToolTip
    Inherits ToolTip

    Private _img As Image
    Public Property Image() As Image
        Get
            Return _img
        End Get
        Set(ByVal value As Image)
            _img = value
        End Set
    End Property

    Private pop, drawhandle

    Public Sub New()
        _img = New Bitmap(100, 100)
        pop = New PopupEventHandler(AddressOf OnPopup)
        drawhandle = New DrawToolTipEventHandler(AddressOf OnDraw)
        Me.OwnerDraw = True
        AddHandler Me.Popup, pop
        AddHandler Draw, drawhandle
    End Sub

    Private Sub OnPopup(ByVal sender As Object, ByVal e As PopupEventArgs)
        ' Adds 50 pixels of width and 14 of height, since the text starts at X+35, after an icon
        ' spanning X 5 to 25.
        e.ToolTipSize = New System.Drawing.Size(e.ToolTipSize.Width + 50, e.ToolTipSize.Height + 14)
    End Sub

    Private Sub OnDraw(ByVal sender As Object, ByVal e As DrawToolTipEventArgs)

        Try
            ' The icon is the hovered Tab's image. Any other control fails the cast and gets the
            ' fallback resource.
            Image = DirectCast(e.AssociatedControl, Tab).TabImage.Image
        Catch ex As Exception
            Image = My.Resources.MelvaTra
        End Try

        Dim gb = New Drawing2D.LinearGradientBrush(e.Bounds, Color.White, SystemColors.ControlLight, 90.0F)

        e.Graphics.FillRectangle(gb, e.Bounds)

        e.Graphics.DrawRectangle(New Pen(Brushes.DodgerBlue, 1), New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1))
        Try
            ' Centres the icon vertically: for a 40-pixel-high tip, y = 40/2 - 10 = 10. A failure
            ' to resize or draw the image skips the icon.
            e.Graphics.DrawImage(Functions.ResizeImage(Image, New Size(20, 20), True), New Point(5, e.Bounds.Height / 2 - 10))
        Catch ex As Exception
        End Try
        e.Graphics.DrawString(e.ToolTipText, New Font(e.Font, FontStyle.Bold), Brushes.Black, New PointF(e.Bounds.X + 35, e.Bounds.Y + 9))
        gb.Dispose()
    End Sub

    Private Sub CustomToolTip_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler Me.Popup, pop
        RemoveHandler Draw, drawhandle
        _img.Dispose()
    End Sub

End Class
