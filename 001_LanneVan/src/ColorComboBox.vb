''' <summary>
''' A combo box that draws its own items (the designer sets DrawMode OwnerDrawFixed). The
''' highlighted item is filled with Color and written in its contrast colour; the others use
''' BackColor and ForeColor.
''' </summary>
Public Class ColorComboBox
    Inherits ComboBox

    Private _color As Color = System.Drawing.Color.DodgerBlue
    Public Property Color As Color
        Get
            Return _color
        End Get
        Set(value As Color)
            _color = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        MyBase.OnDrawItem(e)
        If e.Index < 0 Then Exit Sub
        Dim selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
        Using back As New SolidBrush(If(selected, Color, BackColor)), fore As New SolidBrush(If(selected, ContrastColor(Color), ForeColor))
            e.Graphics.FillRectangle(back, e.Bounds)
            e.Graphics.DrawString(GetItemText(Items(e.Index)), Font, fore, e.Bounds.X + 2, e.Bounds.Y + 1)
        End Using
    End Sub

End Class
