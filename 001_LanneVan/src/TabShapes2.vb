' Gives each tab a Region whose corners depend on its place in the row. Inner tabs have both top
' corners cut, and the first tab slopes fully on its left. The tab that is its parent's
' second-to-last control slopes fully on its right.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D


Public Class TabShapes2

    Public Shared Function GetMetroTabShape(ByVal width As Integer, ByVal height As Integer, ByVal index As Integer, ByVal cnt As Control) As Region
        Dim path As New GraphicsPath()

        path.StartFigure()

        ' And evaluates both sides, so cnt always needs a parent with at least two controls. The
        ' Else branch takes a positive index when cnt is that second-to-last control, and also any
        ' negative index.
        If index > 0 And cnt IsNot cnt.Parent.Controls(cnt.Parent.Controls.Count - 2) Then
            ' height / 2 is a Double; with height 25 it is 12.5, which the implicit conversion
            ' rounds to even, giving 12.
            path.AddLine(New Point(0, height), New Point(0, height / 2))
            path.AddLine(New Point(0, height / 2), New Point(6, 0))
            path.AddLine(New Point(6, 0), New Point(width - 6, 0))
            path.AddLine(New Point(width - 6, 0), New Point(width, height / 2))
            path.AddLine(New Point(width, height / 2), New Point(width, height))
            path.CloseFigure()
        ElseIf index = 0 Then
            path.AddLine(New Point(0, height), New Point(12, 0))
            path.AddLine(New Point(12, 0), New Point(width - 6, 0))
            path.AddLine(New Point(width - 6, 0), New Point(width, height / 2))
            path.AddLine(New Point(width, height / 2), New Point(width, height))
            path.CloseFigure()
        Else
            path.AddLine(New Point(0, height), New Point(0, height / 2))
            path.AddLine(New Point(0, height / 2), New Point(6, 0))
            path.AddLine(New Point(6, 0), New Point(width - 12, 0))
            path.AddLine(New Point(width - 12, 0), New Point(width, height))
            path.CloseFigure()
        End If

        Dim region As Region = New Region(path)
        Return region
    End Function

End Class
