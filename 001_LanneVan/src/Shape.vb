Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class Shape

    ''' <summary>
    ''' The corners of RoundedRectangle that stay square. None rounds all four.
    ''' </summary>
    Enum Corner
        None
    End Enum

    ''' <summary>
    ''' A closed outline of rect with its corners rounded by radius pixels, for FillPath and
    ''' DrawPath. A radius of 3 on (0, 0, 99, 29) puts the arcs in the 6 px squares at each corner.
    ''' </summary>
    Public Shared Function RoundedRectangle(ByVal rect As Rectangle, ByVal radius As Integer, ByVal squareCorners As Corner) As GraphicsPath
        Dim path As New GraphicsPath
        Dim d As Integer = radius * 2

        path.StartFigure()
        If radius <= 0 Then
            path.AddRectangle(rect)
        Else
            path.AddArc(rect.X, rect.Y, d, d, 180, 90)
            path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
            path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
            path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
        End If
        path.CloseFigure()
        Return path
    End Function

End Class
