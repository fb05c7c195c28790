Partial Class Extension

    Private Sub InitializeComponent()
        SuspendLayout()
        ' 
        ' Extension
        ' 
        ResumeLayout(False)

    End Sub

End Class
