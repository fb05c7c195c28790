' Moves an ExButton through its states by calling its protected mouse handlers through reflection,
' and after each step checks two painted pixels: one in the centre for the fill and one on the
' left edge for the border.
Imports System.Reflection

''' <summary>
''' ExButton paints the fill and border of its current state: normal, hover (mouse over) and
''' pressed (left button down).
''' </summary>
Public Class ExButtonTests

    ''' <summary>
    ''' OnMouseEnter and OnMouseDown are protected instance methods, so GetMethod needs NonPublic Or
    ''' Instance to find them. A misspelt name makes GetMethod return Nothing, and the Invoke call
    ''' then throws.
    ''' </summary>
    Private Shared Sub Raise(btn As ExButton, name As String, e As EventArgs)
        GetType(ExButton).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(btn, {e})
    End Sub

    ''' <summary>
    ''' DrawToBitmap paints the control into a bitmap of the button's own size, so the button never
    ''' has to be shown on screen.
    ''' </summary>
    Private Shared Function Paint(btn As ExButton) As Bitmap
        Dim bmp As New Bitmap(btn.Width, btn.Height)
        btn.DrawToBitmap(bmp, New Rectangle(0, 0, btn.Width, btn.Height))
        Return bmp
    End Function

    <Fact>
    Public Sub PaintsTheColoursOfTheCurrentState()
        ' The Custom scheme makes the button paint with the colours set here. Each state gets
        ' equal Color1 and Color2, so its fill is one flat colour and the centre pixel (30, 12)
        ' can be compared exactly.
        Using btn As New ExButton With {.ButtonScheme = ExButton.ButtonType.Custom, .Size = New Size(60, 24),
                                        .NormalColor1 = Color.White, .NormalColor2 = Color.White, .NormalBorder = Color.Red,
                                        .HoverColor1 = Color.Yellow, .HoverColor2 = Color.Yellow, .HoverBorder = Color.Green,
                                        .MouseDownColor1 = Color.Blue, .MouseDownColor2 = Color.Blue, .MouseDownBorder = Color.Black}
            Using bmp As Bitmap = Paint(btn)
                Assert.Equal(Color.White.ToArgb, bmp.GetPixel(30, 12).ToArgb)
                ' Column 0 is the outermost column, where the border is drawn.
                Assert.Equal(Color.Red.ToArgb, bmp.GetPixel(0, 12).ToArgb)
            End Using
            Raise(btn, "OnMouseEnter", EventArgs.Empty)
            Using bmp As Bitmap = Paint(btn)
                Assert.Equal(Color.Yellow.ToArgb, bmp.GetPixel(30, 12).ToArgb)
                Assert.Equal(Color.Green.ToArgb, bmp.GetPixel(0, 12).ToArgb)
            End Using
            ' The press comes after OnMouseEnter, as it would with a real mouse, and uses the left
            ' button at the centre of the 60x24 button.
            Raise(btn, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 30, 12, 0))
            Using bmp As Bitmap = Paint(btn)
                Assert.Equal(Color.Blue.ToArgb, bmp.GetPixel(30, 12).ToArgb)
                Assert.Equal(Color.Black.ToArgb, bmp.GetPixel(0, 12).ToArgb)
            End Using
        End Using
    End Sub

End Class
