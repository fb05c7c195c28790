' Checks the selection rectangle of the Screenshot overlay. The drag fields are set directly, the
' protected OnPaint is invoked through reflection, and the private lastrectangle field is read
' back.
Imports System.Reflection
Imports LanneVan

Public Class ScreenshotTests
    ' Paints the region overlay as it is mid-drag and returns the rectangle TakeScreenshot would use.
    Private Function DragRectangle(fromPt As Point, toPt As Point) As Rectangle
        Using s As New Screenshot, bmp As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(bmp)
            s.ismousedown = True
            ' The start point is converted to screen coordinates, while the current point is
            ' passed as given.
            s.mousestart = s.PointToScreen(fromPt)
            s.mousecurrent = toPt
            GetType(Form).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(s, {New PaintEventArgs(g, New Rectangle(0, 0, 10, 10))})
            Return CType(GetType(Screenshot).GetField("lastrectangle", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(s), Rectangle)
        End Using
    End Function

    <Fact>
    Public Sub SelectionFollowsTheDragInEitherDirection()
        ' A drag from (10,20) to (110,70) gives width 100 and height 50. Swapping the ends gives
        ' the same rectangle, so its corner is the smaller of the two points.
        Assert.Equal(New Rectangle(10, 20, 100, 50), DragRectangle(New Point(10, 20), New Point(110, 70)))
        Assert.Equal(New Rectangle(10, 20, 100, 50), DragRectangle(New Point(110, 70), New Point(10, 20)))
    End Sub
End Class
