<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.TabControl1 = New LanneVan.TabControl()
        Me.DownloadBar = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1024, 614)
        Me.TabControl1.TabIndex = 0
        '
        'DownloadBar
        '
        Me.DownloadBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DownloadBar.Location = New System.Drawing.Point(0, 644)
        Me.DownloadBar.Name = "DownloadBar"
        Me.DownloadBar.Size = New System.Drawing.Size(1024, 76)
        Me.DownloadBar.TabIndex = 1
        Me.DownloadBar.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1024, 720)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DownloadBar)
        Me.Name = "MainForm"
        Me.Padding = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MelvaTra"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TabControl1 As LanneVan.TabControl
    Friend WithEvents DownloadBar As System.Windows.Forms.FlowLayoutPanel
End Class
