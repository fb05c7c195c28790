Imports System.Windows.Forms
Imports System.Drawing

''' <summary>
''' The renderer of Menu's "More tools" drop-down. It matches Menu's own MenuButtons: white with a
''' Silver frame, dark grey text, and a WhiteSmoke fill with black text under the mouse.
''' </summary>
Public Class MenuRenderer
    Inherits System.Windows.Forms.ToolStripProfessionalRenderer

    Sub New()
        RoundedEdges = False
    End Sub

    Protected Overrides Sub OnRenderToolStripBackground(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        e.Graphics.Clear(Color.White)
    End Sub

    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        e.Graphics.DrawRectangle(Pens.Silver, 0, 0, e.AffectedBounds.Width - 1, e.AffectedBounds.Height - 1)
    End Sub

    Protected Overrides Sub OnRenderImageMargin(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
        If e.Item.Selected And e.Item.Enabled Then
            e.Graphics.FillRectangle(Brushes.WhiteSmoke, New Rectangle(0, 0, e.Item.Width, e.Item.Height))
        End If
    End Sub

    Protected Overrides Sub OnRenderItemText(ByVal e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)
        If e.Item.Selected Then
            e.TextColor = Color.Black
        Else
            e.TextColor = Color.DimGray
        End If
        MyBase.OnRenderItemText(e)
    End Sub

End Class
