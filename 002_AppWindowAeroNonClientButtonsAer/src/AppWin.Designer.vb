<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppWin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.WebControl1 = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.WebSessionProvider1 = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.SuspendLayout()
        '
        'WebControl1
        '
        Me.WebControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControl1.Location = New System.Drawing.Point(0, 0)
        Me.WebControl1.Size = New System.Drawing.Size(900, 600)
        Me.WebControl1.TabIndex = 0
        '
        'WebSessionProvider1
        '
        Me.WebSessionProvider1.DataPath = SettingsPath & "\app_data"
        Me.WebSessionProvider1.Views.Add(Me.WebControl1)
        '
        'AppWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.WebControl1)
        Me.Name = "AppWin"
        Me.Text = "AppWin"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebControl1 As Awesomium.Windows.Forms.WebControl
    Friend WithEvents WebSessionProvider1 As Awesomium.Windows.Forms.WebSessionProvider
End Class
