' Defines two delegate shapes: a no-argument callback and a tag-to-strings lookup.
Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

#Region "Delegates"

    Public Delegate Sub BrowserDoneEventHandler()
    Public Delegate Function GetElementsByTag(tag As String) As List(Of String)

#End Region

End Class
