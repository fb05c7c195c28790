''' <summary>
''' One row of the notification list: the date above the text.
''' </summary>
Public Class NotificationItem
    Public Sub New(ByVal dateText As String, ByVal text As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Label1.Text = dateText
        Label2.Text = text
    End Sub

End Class
