''' <summary>
''' Button with the Selectable style turned off, so it never takes keyboard focus.
''' </summary>
Public Class UnSelectableButton
 Inherits Button
    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.Selectable, False)
    End Sub
End Class
