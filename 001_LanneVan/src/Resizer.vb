''' <summary>
''' A tiny borderless, translucent form that serves as a drag handle for resizing the main form.
''' Pressing it sets ismousedown and hides it. While the flag stays set, mouse moves size the main
''' form from its top-left corner to the pointer and keep the handle 7 pixels inside the new
''' bottom-right corner. Releasing the button clears the flag.
''' </summary>
Public Class Resizer

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public ismousedown As Boolean = False
    Private Sub Resizer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Invalidate()
    End Sub

    Private Sub Resizer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ismousedown = True
        Me.Hide()
    End Sub

    Private Sub Resizer_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If ismousedown Then
            ' For example, with the main form at (100,50) and the pointer at (900,650), the size
            ' becomes 800x600 and the handle moves to (893,643).
            MainForm.GetMainformHook.Width = MousePosition.X - MainForm.GetMainformHook.Location.X
            MainForm.GetMainformHook.Height = MousePosition.Y - MainForm.GetMainformHook.Location.Y
            Me.Location = New Point(MainForm.GetMainformHook.Location.X + MainForm.GetMainformHook.Width - 7, MainForm.GetMainformHook.Location.Y + MainForm.GetMainformHook.Height - 7)
            MainForm.GetMainformHook.BringToFront()
        End If
    End Sub

    Private Sub Resizer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ismousedown = False
    End Sub

    Private Sub Reziser_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Pink is the form's TransparencyKey, so this 7x7 corner square is see-through.
        e.Graphics.FillRectangle(Brushes.Pink, New Rectangle(0, 0, 7, 7))
    End Sub

    Private Sub Resizer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Invalidate()
    End Sub
End Class
