<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SSEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SSEdit))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.copy = New System.Windows.Forms.ToolStripButton()
        Me.save = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.rectangle = New System.Windows.Forms.ToolStripButton()
        Me.circle = New System.Windows.Forms.ToolStripButton()
        Me.draw = New System.Windows.Forms.ToolStripButton()
        Me.none = New System.Windows.Forms.ToolStripButton()
        Me.clear = New System.Windows.Forms.ToolStripButton()
        Me.exitform = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer()
        Me.drawpb = New System.Windows.Forms.PictureBox()
        Me.rectpb = New System.Windows.Forms.PictureBox()
        Me.circpb = New System.Windows.Forms.PictureBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripContainer2.ContentPanel.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        CType(Me.drawpb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rectpb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.circpb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.copy, Me.save, Me.ToolStripSeparator1, Me.rectangle, Me.circle, Me.draw, Me.ToolStripSeparator2, Me.none, Me.exitform, Me.clear})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1138, 35)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'copy
        '
        Me.copy.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.copy.Image = CType(resources.GetObject("copy.Image"), System.Drawing.Image)
        Me.copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.copy.Name = "copy"
        Me.copy.Padding = New System.Windows.Forms.Padding(2)
        Me.copy.Size = New System.Drawing.Size(77, 32)
        Me.copy.Text = "COPY"
        '
        'save
        '
        Me.save.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.save.Image = Global.LanneVan.My.Resources.Resources.save
        Me.save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.save.Name = "save"
        Me.save.Padding = New System.Windows.Forms.Padding(2)
        Me.save.Size = New System.Drawing.Size(76, 32)
        Me.save.Text = "SAVE"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 35)
        '
        'rectangle
        '
        Me.rectangle.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.rectangle.Image = Global.LanneVan.My.Resources.Resources.rectangle
        Me.rectangle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.rectangle.Name = "rectangle"
        Me.rectangle.Padding = New System.Windows.Forms.Padding(2)
        Me.rectangle.Size = New System.Drawing.Size(121, 32)
        Me.rectangle.Text = "RECTANGLE"
        '
        'circle
        '
        Me.circle.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.circle.Image = Global.LanneVan.My.Resources.Resources.circle
        Me.circle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.circle.Name = "circle"
        Me.circle.Padding = New System.Windows.Forms.Padding(2)
        Me.circle.Size = New System.Drawing.Size(87, 32)
        Me.circle.Text = "CIRCLE"
        '
        'draw
        '
        Me.draw.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.draw.Image = Global.LanneVan.My.Resources.Resources.brush2
        Me.draw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.draw.Name = "draw"
        Me.draw.Padding = New System.Windows.Forms.Padding(2)
        Me.draw.Size = New System.Drawing.Size(85, 32)
        Me.draw.Text = "DRAW"
        '
        'none
        '
        Me.none.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.none.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.none.Name = "none"
        Me.none.Padding = New System.Windows.Forms.Padding(2)
        Me.none.Size = New System.Drawing.Size(58, 32)
        Me.none.Text = "NONE"
        '
        'clear
        '
        Me.clear.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.clear.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.clear.Image = Global.LanneVan.My.Resources.Resources.closetabicon
        Me.clear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.clear.Name = "clear"
        Me.clear.Size = New System.Drawing.Size(187, 32)
        Me.clear.Text = "CLEAR ANNOTATIONS"
        '
        'exitform
        '
        Me.exitform.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.exitform.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.exitform.Image = Global.LanneVan.My.Resources.Resources.exit2
        Me.exitform.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.exitform.Name = "exitform"
        Me.exitform.Size = New System.Drawing.Size(66, 32)
        Me.exitform.Text = "EXIT"
        '
        'ToolStripContainer2
        '
        '
        'ToolStripContainer2.BottomToolStripPanel
        '
        Me.ToolStripContainer2.BottomToolStripPanel.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.drawpb)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.rectpb)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.circpb)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(1138, 669)
        Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ToolStripContainer2.LeftToolStripPanel
        '
        Me.ToolStripContainer2.LeftToolStripPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        '
        'ToolStripContainer2.RightToolStripPanel
        '
        Me.ToolStripContainer2.RightToolStripPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripContainer2.Size = New System.Drawing.Size(1138, 669)
        Me.ToolStripContainer2.TabIndex = 2
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'ToolStripContainer2.TopToolStripPanel
        '
        Me.ToolStripContainer2.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        '
        'drawpb
        '
        Me.drawpb.BackColor = System.Drawing.Color.Transparent
        Me.drawpb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.drawpb.Location = New System.Drawing.Point(0, 35)
        Me.drawpb.Name = "drawpb"
        Me.drawpb.Size = New System.Drawing.Size(1138, 634)
        Me.drawpb.TabIndex = 0
        Me.drawpb.TabStop = False
        '
        'rectpb
        '
        Me.rectpb.BackColor = System.Drawing.Color.Transparent
        Me.rectpb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rectpb.Location = New System.Drawing.Point(0, 35)
        Me.rectpb.Name = "rectpb"
        Me.rectpb.Size = New System.Drawing.Size(1138, 634)
        Me.rectpb.TabIndex = 1
        Me.rectpb.TabStop = False
        '
        'circpb
        '
        Me.circpb.BackColor = System.Drawing.Color.Transparent
        Me.circpb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.circpb.Location = New System.Drawing.Point(0, 35)
        Me.circpb.Name = "circpb"
        Me.circpb.Size = New System.Drawing.Size(1138, 634)
        Me.circpb.TabIndex = 2
        Me.circpb.TabStop = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 35)
        '
        'SSEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1138, 669)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SSEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Screenshot Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripContainer2.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer2.ContentPanel.PerformLayout()
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        CType(Me.drawpb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rectpb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.circpb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents save As System.Windows.Forms.ToolStripButton
    Friend WithEvents copy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rectangle As System.Windows.Forms.ToolStripButton
    Friend WithEvents circle As System.Windows.Forms.ToolStripButton
    Friend WithEvents draw As System.Windows.Forms.ToolStripButton
    Friend WithEvents exitform As System.Windows.Forms.ToolStripButton
    Friend WithEvents clear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents drawpb As PictureBox
    Friend WithEvents none As ToolStripButton
    Friend WithEvents rectpb As PictureBox
    Friend WithEvents circpb As PictureBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
End Class
