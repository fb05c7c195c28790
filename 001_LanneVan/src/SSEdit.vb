' A form for annotating a given image: freehand dots, filled rectangles and ellipses are drawn on
' three stacked, equally sized picture boxes (drawpb, rectpb, circpb) over the form's centered
' background image. Toolbar clicks set mydrawstate and bring the matching box to the front, so
' only that box receives the drag. Each box's MouseDown, MouseMove and MouseUp handlers share
' ismousedown as the drag flag. Rectangles and circles are stored as bounds and repainted by one
' shared Paint handler. Mouse-up in Draw mode, copy and save each capture a screen area into
' myupdatedimage before it is used.
Imports System.Drawing
Imports System.Windows.Forms
Public Class SSEdit
    Public myimage As Image
    Public myupdatedimage As Bitmap
    Public drawg As Graphics
    Public rectangles As New List(Of Rectangle)
    Public circles As New List(Of Rectangle)
    ''' <summary>
    ''' Only the box whose state matches mydrawstate starts a drag, so None disables every tool.
    ''' </summary>
    Enum DrawState As Byte
        None = 0
        Draw = 1
        Rectangle = 2
        Circle = 3
    End Enum
    Public mydrawstate As DrawState = DrawState.None
    Public ismousedown As Boolean = False
    Public Sub New(img As Image)
        InitializeComponent()
        ' Image is a reference type, so both fields refer to the same object, and screen captures
        ' drawn into myupdatedimage also change myimage.
        myimage = img
        myupdatedimage = img
    End Sub
    Private Sub SSEdit_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        Try
            ' drawg stays Nothing until a freehand drag has moved, and the empty Catch absorbs the
            ' exception that disposing it then raises.
            myupdatedimage.Dispose()
            drawg.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SSEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStrip1.Renderer = New ABRenderer
        Me.BackgroundImage = myimage
        Me.BackgroundImageLayout = ImageLayout.Center
        drawpb.Size = myimage.Size
        ' Centers drawpb and lifts it 35 pixels; for an 800x600 form and a 400x300 image this
        ' gives (200, 115), with the Double results of / converted to Integer.
        drawpb.Location = New Point(Me.Width / 2 - drawpb.Width / 2, Me.Height / 2 - drawpb.Height / 2 - 35)
    End Sub
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles exitform.Click
        Me.Close()
    End Sub
    'move pboxes with picture box
    Private Sub drawpb_LocationChanged(sender As Object, e As EventArgs) Handles drawpb.LocationChanged
        rectpb.Location = drawpb.Location
        circpb.Location = drawpb.Location
    End Sub
    'Draw a line
    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles drawpb.MouseDown
        If mydrawstate = DrawState.Draw Then
            ismousedown = True
        End If
    End Sub
    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles drawpb.MouseMove
        If ismousedown Then
            Select Case mydrawstate
                Case DrawState.Draw
                    ' A new control Graphics is taken on every move and kept in the field so
                    ' clear_Click can clear it later.
                    drawg = drawpb.CreateGraphics
                    drawg.FillEllipse(Brushes.DodgerBlue, New Rectangle(drawpb.PointToClient(MousePosition), New Size(8, 8)))
            End Select
        End If
    End Sub
    Private Sub Panel1_MouseUp(sender As Object, e As MouseEventArgs) Handles drawpb.MouseUp
        If ismousedown Then
            ismousedown = False
            Using g As Graphics = Graphics.FromImage(myupdatedimage)
                ' Copies a screen area the size of myimage into the image at (0,0); its source
                ' corner comes from half the form size minus half the image size, e.g. (200, 150)
                ' for the sizes above.
                g.CopyFromScreen(New Point(Me.Width / 2 - myimage.Width / 2, Me.Height / 2 - myimage.Height / 2), New Point(0, 0), myimage.Size)
                Me.BackgroundImage = myupdatedimage
            End Using
        End If
    End Sub

    'draw a rectangle
    Dim rectanglestart As Point
    Private Sub Panel2_MouseDown(sender As Object, e As MouseEventArgs) Handles rectpb.MouseDown
        If mydrawstate = DrawState.Rectangle Then
            ismousedown = True
            ' The start point is stored in rectpb's client coordinates, so the size on move and
            ' release is the current mouse position minus it.
            rectanglestart = rectpb.PointToClient(MousePosition)
        End If
    End Sub
    Private Sub Panel2_MouseMove(sender As Object, e As MouseEventArgs) Handles rectpb.MouseMove
        Using p As New Pen(Brushes.DodgerBlue, 8)
            If ismousedown Then
                Select Case mydrawstate
                    Case DrawState.Rectangle
                        Dim g As Graphics = rectpb.CreateGraphics
                        ' Size is the mouse offset from the start: start (10,20) and mouse (50,80)
                        ' give a 40x60 box, filled again on every move as a live preview.
                        g.FillRectangle(Brushes.DodgerBlue, New Rectangle(rectanglestart, New Size(rectpb.PointToClient(MousePosition).X - rectanglestart.X, rectpb.PointToClient(MousePosition).Y - rectanglestart.Y)))
                End Select
            End If
        End Using
    End Sub
    Private Sub Panel2_MouseUp(sender As Object, e As MouseEventArgs) Handles rectpb.MouseUp
        If ismousedown Then
            ismousedown = False
            ' Only the final bounds are kept; the filled preview is replaced on repaint by the
            ' outlined rectangle.
            rectangles.Add(New Rectangle(rectanglestart, New Size(rectpb.PointToClient(MousePosition).X - rectanglestart.X, rectpb.PointToClient(MousePosition).Y - rectanglestart.Y)))
            drawpb.Invalidate()
            rectpb.Invalidate()
            ' drawpb is raised first, then rectpb, so rectpb stays topmost and keeps receiving
            ' further rectangle drags.
            drawpb.BringToFront()
            rectpb.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' All three boxes run this handler, so each draws every stored rectangle and circle as an
    ''' 8-pixel outline.
    ''' </summary>
    Private Sub rectpb_paint(sender As Object, e As PaintEventArgs) Handles rectpb.Paint, circpb.Paint, drawpb.Paint
        Using p As New Pen(Brushes.DodgerBlue, 8)
            For rect = 0 To rectangles.Count - 1
                e.Graphics.DrawRectangle(p, rectangles(rect))
            Next
        End Using
        Using p As New Pen(Brushes.DodgerBlue, 8)
            For circ = 0 To circles.Count - 1
                e.Graphics.DrawEllipse(p, circles(circ))
            Next
        End Using
    End Sub
    'draw a circle
    Dim circlestart As Point
    Private Sub Panel3_MouseDown(sender As Object, e As MouseEventArgs) Handles circpb.MouseDown
        If mydrawstate = DrawState.Circle Then
            ismousedown = True
            circlestart = circpb.PointToClient(MousePosition)
        End If
    End Sub
    Private Sub Panel3_MouseMove(sender As Object, e As MouseEventArgs) Handles circpb.MouseMove
        Using p As New Pen(Brushes.DodgerBlue, 8)
            If ismousedown Then
                Select Case mydrawstate
                    Case DrawState.Circle
                        Using g As Graphics = circpb.CreateGraphics
                            g.FillEllipse(Brushes.DodgerBlue, New Rectangle(circlestart, New Size(circpb.PointToClient(MousePosition).X - circlestart.X, circpb.PointToClient(MousePosition).Y - circlestart.Y)))
                        End Using
                End Select
            End If
        End Using
    End Sub
    Private Sub Panel3_MouseUp(sender As Object, e As MouseEventArgs) Handles circpb.MouseUp
        If ismousedown Then
            ismousedown = False
            ' Invalidate only queues a repaint, so the circle added two lines below is still drawn
            ' in it.
            drawpb.Invalidate()
            circpb.Invalidate()
            circles.Add(New Rectangle(circlestart, New Size(circpb.PointToClient(MousePosition).X - circlestart.X, circpb.PointToClient(MousePosition).Y - circlestart.Y)))
            drawpb.BringToFront()
            circpb.BringToFront()
        End If
    End Sub
    'Clicks for changing draw state
    Private Sub ToolStripButton3_Click(sender As Object, e As System.EventArgs) Handles rectangle.Click
        mydrawstate = DrawState.Rectangle
        rectpb.BringToFront()
    End Sub
    Private Sub circle_Click(sender As Object, e As EventArgs) Handles circle.Click
        mydrawstate = DrawState.Circle
        circpb.BringToFront()
    End Sub
    Private Sub draw_Click(sender As Object, e As EventArgs) Handles draw.Click
        mydrawstate = DrawState.Draw
        drawpb.BringToFront()
    End Sub
    Private Sub none_Click(sender As Object, e As EventArgs) Handles none.Click
        ' No box is raised here; the front box stays, but its MouseDown ignores the drag because
        ' the state no longer matches.
        mydrawstate = DrawState.None
    End Sub
    'Clear all
    Private Sub clear_Click(sender As Object, e As EventArgs) Handles clear.Click
        If drawg IsNot Nothing Then
            ' This clears the surface of the last Graphics taken during freehand drawing; stored
            ' shapes are removed separately below and dropped on the repaints that follow.
            drawg.Clear(Color.Transparent)
        End If
        rectangles.Clear()
        circles.Clear()
        drawpb.Invalidate()
        rectpb.Invalidate()
        circpb.Invalidate()
    End Sub
    'Set pictureboxes to a certain size
    Private Sub drawpb_SizeChanged(sender As Object, e As EventArgs) Handles drawpb.SizeChanged
        ' The overlay boxes follow drawpb's size, so all three cover the same area and share one
        ' coordinate space.
        rectpb.Size = drawpb.Size
        circpb.Size = drawpb.Size
    End Sub
    'Copy image to clipboard
    Private Sub copy_Click(sender As Object, e As EventArgs) Handles copy.Click
        Try
            Using g As Graphics = Graphics.FromImage(myupdatedimage)
                ' Same screen capture as mouse-up in Draw mode, so the clipboard gets the image
                ' together with what is shown over it.
                g.CopyFromScreen(New Point(Me.Width / 2 - myimage.Width / 2, Me.Height / 2 - myimage.Height / 2), New Point(0, 0), myimage.Size)
                Me.BackgroundImage = myupdatedimage
            End Using
            Clipboard.SetImage(myupdatedimage)
            MessageBox.ShowMessage("Screenshot Wizard", "Image copied successfully!", My.Resources.image, Me, "OK", False, False)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub save_Click(sender As Object, e As EventArgs) Handles save.Click
        Using sd As New SaveFileDialog
            sd.Filter = "PNG (*.png)|*.png"
            sd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            ' The capture runs before the dialog opens, so the dialog window is not in the
            ' captured area.
            Using g As Graphics = Graphics.FromImage(myupdatedimage)
                g.CopyFromScreen(New Point(Me.Width / 2 - myimage.Width / 2, Me.Height / 2 - myimage.Height / 2), New Point(0, 0), myimage.Size)
                Me.BackgroundImage = myupdatedimage
            End Using
            ' Any result other than Cancel saves to the chosen file name, which the filter limits
            ' to .png.
            If sd.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
                myupdatedimage.Save(sd.FileName)
            End If
        End Using
    End Sub

End Class
