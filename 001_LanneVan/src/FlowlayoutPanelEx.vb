''' <summary>
''' Two double-buffered container controls: a FlowLayoutPanel subclass that also switches off the
''' StandardDoubleClick style, and a class named Panel deriving from the WinForms Panel.
''' </summary>
Public Class FlowLayoutPanelEx
    Inherits FlowLayoutPanel

    Sub New()
        MyBase.New()
        Me.DoubleBuffered = True
        SetStyle(ControlStyles.StandardDoubleClick, False)
    End Sub

End Class
Public Class Panel
    Inherits System.Windows.Forms.Panel

    Sub New()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

End Class
