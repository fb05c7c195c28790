<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TabContainer = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'TabContainer
        '
        Me.TabContainer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabContainer.Location = New System.Drawing.Point(0, 0)
        Me.TabContainer.Name = "TabContainer"
        Me.TabContainer.Size = New System.Drawing.Size(717, 360)
        Me.TabContainer.TabIndex = 1
        '
        'TabControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabContainer)
        Me.DoubleBuffered = True
        Me.Name = "TabControl"
        Me.Size = New System.Drawing.Size(717, 360)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabContainer As System.Windows.Forms.Panel
    Public WithEvents TabStrip As TabStrip

End Class
