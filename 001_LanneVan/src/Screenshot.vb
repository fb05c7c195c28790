Public Class Screenshot

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Paint, AddressOf Screenshot_Paint
    End Sub

    Public ismousedown As Boolean = False
    Public mousestart As New Point()
    Public mousecurrent As New Point()
    Private lastrectangle As Rectangle
    Private Sub Screenshot_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub Screenshot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Covers the primary screen with 3 px overhang on each side, so client coordinates equal
        ' screen coordinates plus 3.
        Me.Size = New Size(My.Computer.Screen.Bounds.Width + 6, My.Computer.Screen.Bounds.Height + 6)
        Me.Location = New Point(-3, -3)
        Me.TopMost = True
        MainForm.GetMainformHook.BringToFront()
        Me.TopMost = False
        Me.BringToFront()
    End Sub

    Private Sub Screenshot_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ismousedown = True
        ' Screen coordinates, unlike mousecurrent, which is in client coordinates.
        mousestart = MousePosition
    End Sub

    ''' <summary>
    ''' Handles MouseUp despite its name; one capture per press.
    ''' </summary>
    Private Sub Screenshot_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseUp
        If ismousedown = True Then
            ismousedown = False
            TakeScreenshot()
        End If
    End Sub

    Sub TakeScreenshot()
        Try

            ' A zero-size selection makes the Bitmap constructor throw, and the empty Catch then
            ' leaves the overlay open.
            Dim image As New Bitmap(lastrectangle.Width, lastrectangle.Height)

            Using g As Graphics = Graphics.FromImage(image)
                ' Maps the client rectangle back to screen: client (103,103) is screen (100,100).
                g.CopyFromScreen(lastrectangle.Location.X - 3, lastrectangle.Location.Y - 3, 0, 0, image.Size)
            End Using
            Dim ssed As New SSEdit(image)
            ssed.ShowDialog()
            ssed.BringToFront()
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Screenshot_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If ismousedown Then
            mousecurrent = PointToClient(MousePosition)
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Draws the selection from the press point to the pointer, in client coordinates, and keeps
    ''' it in lastrectangle for TakeScreenshot. Pink is the TransparencyKey, so the selection shows
    ''' the screen unshaded.
    ''' </summary>
    Private Sub Screenshot_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If ismousedown Then
            Dim start As Point = PointToClient(mousestart)
            lastrectangle = New Rectangle(Math.Min(start.X, mousecurrent.X), Math.Min(start.Y, mousecurrent.Y), Math.Abs(mousecurrent.X - start.X), Math.Abs(mousecurrent.Y - start.Y))
            e.Graphics.FillRectangle(Brushes.Pink, lastrectangle)
            ' The frame lies just outside the selection, so the capture does not include it.
            e.Graphics.DrawRectangle(Pens.White, lastrectangle.X - 1, lastrectangle.Y - 1, lastrectangle.Width + 1, lastrectangle.Height + 1)
        End If
    End Sub
End Class
