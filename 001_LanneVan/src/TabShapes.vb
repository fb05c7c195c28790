' Builds GDI+ outlines for tabs and pop-up panels from a width and height. Fixed pixel offsets
' mean only the straight top and bottom edges stretch with size. The Chrome pair describe a
' trapezoid whose top sits a fixed distance above the bottom. The panel pair describe a chamfered
' box with a small arrow on its top edge, placed at the left or the right.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D


Public Class TabShapes


    Public Shared Function GetChromeTabShape(ByVal tabwidth As Integer, ByVal height As Integer) As GraphicsPath
        ' Traces from bottom-left up the slanted left side, along the top at height - 26, and down
        ' the right side. With tabwidth 200 and height 30, the top runs from (13, 4) to (187, 4).
        ' CloseFigure is not called.
        Dim path As New GraphicsPath

        path.StartFigure()
        path.AddLine(0, height, 2, height - 1)
        path.AddLine(New Point(2, height - 1), New Point(10, height - 24))
        path.AddLine(New Point(10, height - 24), New Point(11, height - 25))
        path.AddLine(New Point(11, height - 25), New Point(13, height - 26))
        path.AddLine(New Point(13, height - 26), New Point(tabwidth - 13, height - 26))
        path.AddLine(New Point(tabwidth - 13, height - 26), New Point(tabwidth - 11, height - 25))
        path.AddLine(New Point(tabwidth - 11, height - 25), New Point(tabwidth - 10, height - 24))
        path.AddLine(New Point(tabwidth - 10, height - 24), New Point(tabwidth - 2, height - 1))
        path.AddLine(tabwidth - 2, height - 1, tabwidth, height)
        Return path
    End Function

    Public Shared Function GetChromePaintPath(ByVal tabwidth As Integer, ByVal height As Integer) As GraphicsPath
        ' This outline is one pixel higher than the tab shape, with its top at height - 27 running
        ' from x 15 to tabwidth - 16. For tabwidth 200 and height 30, that is (15, 3) to (184, 3).
        Dim path As New GraphicsPath

        path.StartFigure()
        path.AddLine(New Point(1, height), New Point(12, height - 25))
        path.AddLine(New Point(12, height - 25), New Point(13, height - 26))
        path.AddLine(New Point(13, height - 26), New Point(15, height - 27))
        path.AddLine(New Point(15, height - 27), New Point(tabwidth - 16, height - 27))
        path.AddLine(New Point(tabwidth - 16, height - 27), New Point(tabwidth - 14, height - 26))
        path.AddLine(New Point(tabwidth - 14, height - 26), New Point(tabwidth - 13, height - 25))
        path.AddLine(New Point(tabwidth - 13, height - 25), New Point(tabwidth, height))
        Return path
    End Function

    Public Shared Function GetPanelWithArrowShape(ByVal width As Integer, ByVal height As Integer) As GraphicsPath
        ' The body spans y 8 to height with 2-pixel chamfered corners, and the arrow rises from x
        ' 12 and x 28 to a peak at (20, 0). The last line returns to the start point (0, 10).
        Dim path As New GraphicsPath

        path.StartFigure()
        path.AddLine(0, 10, 2, 8)
        path.AddLine(2, 8, 12, 8)
        path.AddLine(12, 8, 20, 0)
        path.AddLine(20, 0, 28, 8)
        path.AddLine(28, 8, width - 2, 8)
        path.AddLine(width - 2, 8, width, 10)
        path.AddLine(width, 10, width, height - 2)
        path.AddLine(width, height - 2, width - 2, height)
        path.AddLine(width - 2, height, 2, height)
        path.AddLine(2, height, 0, height - 2)
        path.AddLine(0, height - 2, 0, 10)
        Return path
    End Function

    Public Shared Function GetPanelWithArrowShapeRightAligned(ByVal width As Integer, ByVal height As Integer) As GraphicsPath
        ' This mirrors the arrow: its base runs from width - 28 to width - 12 with the peak at
        ' width - 20, so width 300 puts the peak at x 280.
        Dim path As New GraphicsPath

        path.StartFigure()
        path.AddLine(0, 10, 2, 8)
        path.AddLine(2, 8, width - 28, 8)
        path.AddLine(width - 28, 8, width - 20, 0)
        path.AddLine(width - 20, 0, width - 12, 8)
        path.AddLine(width - 12, 8, width - 2, 8)
        path.AddLine(width - 2, 8, width, 10)
        path.AddLine(width, 10, width, height - 2)
        path.AddLine(width, height - 2, width - 2, height)
        path.AddLine(width - 2, height, 2, height)
        path.AddLine(2, height, 0, height - 2)
        path.AddLine(0, height - 2, 0, 10)
        Return path
    End Function

End Class
