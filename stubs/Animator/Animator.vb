' Replacement for the Animator component (namespace AnimatorNS), which no package registry serves.
' Only the members that 001's Tab calls: Show(control) makes the control visible with a short
' horizontal slide (its visible part grows from the left edge, driven by a Windows Forms timer)
' and then raises AnimationCompleted. SetDecoration (None only) does nothing; the Animation settings are only kept.
Imports System.ComponentModel

Namespace AnimatorNS

    Public Enum DecorationType
        None
    End Enum

    Public Enum AnimationType
        HorizSlide
    End Enum

    Public Class AnimationCompletedEventArg
        Inherits EventArgs
    End Class

    Public Class Animation
        Public Property AnimateOnlyDifferences As Boolean
        Public Property BlindCoeff As PointF
        Public Property LeafCoeff As Single
        Public Property MaxTime As Single
        Public Property MinTime As Single
        Public Property MosaicCoeff As PointF
        Public Property MosaicShift As PointF
        Public Property MosaicSize As Integer
        Public Property Padding As Padding
        Public Property RotateCoeff As Single
        Public Property RotateLimit As Single
        Public Property ScaleCoeff As PointF
        Public Property SlideCoeff As PointF
        Public Property TimeCoeff As Single
        Public Property TransparencyCoeff As Single
    End Class

    Public Class Animator
        Inherits Component

        Private Const Steps As Integer = 8

        Public Event AnimationCompleted(sender As Object, e As AnimationCompletedEventArg)

        Public Property AnimationType As AnimationType
        Public Property Cursor As Cursor
        Public Property DefaultAnimation As New Animation

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetDecoration(control As Control, decoration As DecorationType)
        End Sub

        Public Sub Show(control As Control)
            Dim stepNumber As Integer = 0
            Dim timer As New System.Windows.Forms.Timer With {.Interval = 15}
            control.Region = New Region(Rectangle.Empty)
            control.Visible = True
            AddHandler timer.Tick,
                Sub()
                    stepNumber += 1
                    If stepNumber < Steps AndAlso Not control.IsDisposed Then
                        control.Region = New Region(New Rectangle(0, 0, control.Width * stepNumber \ Steps, control.Height))
                        Return
                    End If
                    timer.Dispose()
                    ' Mono keeps the last clip when Region goes back to Nothing, so the end region covers any size.
                    If Not control.IsDisposed Then control.Region = New Region(New Rectangle(0, 0, Short.MaxValue, Short.MaxValue))
                    RaiseEvent AnimationCompleted(Me, New AnimationCompletedEventArg())
                End Sub
            timer.Start()
        End Sub

    End Class

End Namespace
