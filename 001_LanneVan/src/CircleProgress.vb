''' <summary>
''' Stores the display text, progress value and colours for a square control, and each setter calls
''' Invalidate so the control repaints with the new value.
''' </summary>
Public Class CircleProgress
    Private _txt As String
    Public Property TextDisplayed() As String
        Get
            Return _txt
        End Get
        Set(ByVal value As String)
            _txt = value
            Invalidate()
        End Set
    End Property
    Private _prog As Integer
    Public Property Progress() As Integer
        Get
            Return _prog
        End Get
        Set(ByVal value As Integer)
            ' No range check is made; any integer, including negative or over 100, is stored.
            _prog = value
            Invalidate()
        End Set
    End Property
    Private _progcolor As Color
    Public Property ProgressColor() As Color
        Get
            Return _progcolor
        End Get
        Set(ByVal value As Color)
            _progcolor = value
            Invalidate()
        End Set
    End Property
    Private _bordercolor As Color
    Public Property BorderColor() As Color
        Get
            ' The getter reports Color.Transparent whatever was assigned.
            Return Color.Transparent
        End Get
        Set(ByVal value As Color)
            _bordercolor = value
            Invalidate()
        End Set
    End Property
    Private _textcolor As Color
    Public Property TextColor As Color
        Get
            Return _textcolor
        End Get
        Set(value As Color)
            _textcolor = value
            Invalidate()
        End Set
    End Property

    Private paintrectangle As Rectangle

    Private Sub CustomProgressBar_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Height = Me.Width
    End Sub

    ''' <summary>
    ''' Keeps the control square: after any resize the height is set to the width, and the nested
    ''' size change this causes finds them already equal.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyBase.OnSizeChanged(e)
        Me.Height = Width
    End Sub
End Class
