<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabStrip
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabStrip))
        Me.TabPanel = New LanneVan.FlowLayoutPanelEx
        Me.NewTabButton = New System.Windows.Forms.Panel
        Me.MiniNewTabButton = New System.Windows.Forms.PictureBox
        Me.TabPanel.SuspendLayout()
        Me.NewTabButton.SuspendLayout()
        CType(Me.MiniNewTabButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPanel
        '
        Me.TabPanel.AllowDrop = True
        Me.TabPanel.BackColor = System.Drawing.Color.Transparent
        Me.TabPanel.Controls.Add(Me.NewTabButton)
        Me.TabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanel.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.TabPanel.Location = New System.Drawing.Point(0, 0)
        Me.TabPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPanel.Name = "TabPanel"
        Me.TabPanel.Size = New System.Drawing.Size(797, 30)
        Me.TabPanel.TabIndex = 0
        Me.TabPanel.WrapContents = False
        '
        'NewTabButton
        '
        Me.NewTabButton.Controls.Add(Me.MiniNewTabButton)
        Me.NewTabButton.Location = New System.Drawing.Point(0, 0)
        Me.NewTabButton.Margin = New System.Windows.Forms.Padding(0)
        Me.NewTabButton.Name = "NewTabButton"
        Me.NewTabButton.Padding = New System.Windows.Forms.Padding(5)
        Me.NewTabButton.Size = New System.Drawing.Size(30, 30)
        Me.NewTabButton.TabIndex = 2
        '
        'MiniNewTabButton
        '
        Me.MiniNewTabButton.BackColor = System.Drawing.Color.Transparent
        Me.MiniNewTabButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MiniNewTabButton.Image = CType(resources.GetObject("MiniNewTabButton.Image"), System.Drawing.Image)
        Me.MiniNewTabButton.Location = New System.Drawing.Point(5, 5)
        Me.MiniNewTabButton.Margin = New System.Windows.Forms.Padding(0)
        Me.MiniNewTabButton.Name = "MiniNewTabButton"
        Me.MiniNewTabButton.Size = New System.Drawing.Size(20, 20)
        Me.MiniNewTabButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MiniNewTabButton.TabIndex = 2
        Me.MiniNewTabButton.TabStop = False
        '
        'TabStrip
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabPanel)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TabStrip"
        Me.Size = New System.Drawing.Size(797, 30)
        Me.TabPanel.ResumeLayout(False)
        Me.NewTabButton.ResumeLayout(False)
        CType(Me.MiniNewTabButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabPanel As LanneVan.FlowLayoutPanelEx
    Friend WithEvents NewTabButton As System.Windows.Forms.Panel
    Friend WithEvents MiniNewTabButton As System.Windows.Forms.PictureBox
End Class
