Imports System.Drawing.Drawing2D

''' <summary>
''' The tab strip of Settings and Share, painted wholly here. The designers set Alignment Left,
''' SizeMode Fixed and ItemSize (44, 136), so each tab is a 136 x 44 row on the left: its ImageList
''' icon, then its text written across. The selected row takes its page's colour and a DodgerBlue
''' bar at the left edge.
''' </summary>
Public Class SettingsTab
    Inherits System.Windows.Forms.TabControl

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(Color.White)
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        Using df As New StringFormat
            df.LineAlignment = StringAlignment.Center
            df.Trimming = StringTrimming.EllipsisCharacter
            df.FormatFlags = StringFormatFlags.NoWrap
            For i As Integer = 0 To TabPages.Count - 1
                Dim r As Rectangle = GetTabRect(i)
                If i = SelectedIndex Then
                    Using b As New SolidBrush(TabPages(i).BackColor)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                    e.Graphics.FillRectangle(Brushes.DodgerBlue, New Rectangle(r.X, r.Y, 3, r.Height))
                End If
                ' The icon gets a 20 px square 8 px in; the text starts after it.
                If ImageList IsNot Nothing AndAlso TabPages(i).ImageIndex >= 0 Then
                    e.Graphics.DrawImage(ImageList.Images(TabPages(i).ImageIndex), New Rectangle(r.X + 8, r.Y + (r.Height - 20) \ 2, 20, 20))
                End If
                Using fore As New SolidBrush(If(i = SelectedIndex, Color.DodgerBlue, Color.Black))
                    e.Graphics.DrawString(TabPages(i).Text, Font, fore, New Rectangle(r.X + 34, r.Y, r.Width - 36, r.Height), df)
                End Using
            Next
        End Using
    End Sub

End Class
