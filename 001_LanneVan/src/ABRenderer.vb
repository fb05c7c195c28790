' Gives menus and tool strips a flat look by overriding the professional renderer's drawing hooks.
' Drop-down items get a solid DodgerBlue highlight with white text and arrows. Top-level items get
' a white box with a silver frame. Drop-downs get a silver border and a plain white image margin.
' The text and arrow hooks only change the colour and then hand off to the base renderer, so the
' base class still does the layout.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing

Public Class ABRenderer
    Inherits System.Windows.Forms.ToolStripProfessionalRenderer

    Sub New()
        ' Turns off the base renderer's rounded corners so strip edges are square.
        RoundedEdges = False
    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)

        If e.Item.IsOnDropDown Then
            If e.Item.Selected Then
                If e.Item.Enabled Then
                    e.Graphics.FillRectangle(Brushes.DodgerBlue, New Rectangle(0, 0, e.Item.Width, e.Item.Height))
                Else
                    ' A selected but disabled item gets only an outline. DrawRectangle covers
                    ' Width+1 by Height+1 pixels, so the smaller size keeps the frame inside the
                    ' item.
                    e.Graphics.DrawRectangle(Pens.DodgerBlue, New Rectangle(1, 0, e.Item.Width - 2, e.Item.Height - 1))
                End If
            End If
        Else
            If e.Item.Selected Then
                e.Graphics.FillRectangle(Brushes.White, New Rectangle(0, 0, e.Item.Width, e.Item.Height))

                ' Four one-pixel lines frame the item. The right and bottom lines sit at Width-1
                ' and Height-1, the last pixel inside the item.
                e.Graphics.DrawLine(Pens.Silver, 0, 0, e.Item.Width, 0)
                e.Graphics.DrawLine(Pens.Silver, 0, 0, 0, e.Item.Height)
                e.Graphics.DrawLine(Pens.Silver, e.Item.Width - 1, 0, e.Item.Width - 1, e.Item.Height)
                e.Graphics.DrawLine(Pens.Silver, 0, e.Item.Height - 1, e.Item.Width - 1, e.Item.Height - 1)
            End If
        End If
    End Sub

    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)

        If e.ToolStrip.IsDropDown Then
            ' Only drop-downs get a border, and the top-level strip gets none. The -1 keeps the
            ' outline inside the bounds, because DrawRectangle spans one pixel more than its size.
            e.Graphics.DrawRectangle(Pens.Silver, 0, 0, e.AffectedBounds.Width - 1, e.AffectedBounds.Height - 1)

        End If

    End Sub

    Protected Overrides Sub OnRenderImageMargin(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)

        e.Graphics.Clear(Color.White)

    End Sub

    Protected Overrides Sub OnRenderArrow(ByVal e As System.Windows.Forms.ToolStripArrowRenderEventArgs)

        If e.Item.Selected Then
            ' White matches the white text drawn on the blue highlight of a selected item.
            e.ArrowColor = Color.White
        Else
            e.ArrowColor = Color.DodgerBlue
        End If
        MyBase.OnRenderArrow(e)
    End Sub

    Protected Overrides Sub OnRenderItemText(ByVal e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)


        ' Only drop-down text is recoloured, and top-level items keep the base renderer's colour.
        If e.Item.IsOnDropDown Then

            If e.Item.Selected Then
                e.TextColor = Color.White
            Else
                e.TextColor = Color.Black
            End If
        End If
        MyBase.OnRenderItemText(e)
    End Sub

End Class
