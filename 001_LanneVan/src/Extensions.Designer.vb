<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Extensions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Extensions))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Getmore = New LanneVan.ExButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ExButton1 = New LanneVan.ExButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CreateAUserScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateAnRSSFeedWidgetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetScriptsFromGreasyforkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetScriptsFromOpenUserJSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateYourOwnExtensionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(10)
        Me.Label1.Size = New System.Drawing.Size(601, 66)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Extensions"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Getmore
        '
        Me.Getmore.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.Getmore.CenterImage = False
        Me.Getmore.CornerRadius = 0
        Me.Getmore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Getmore.Dock = System.Windows.Forms.DockStyle.Left
        Me.Getmore.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Getmore.ForeColor = System.Drawing.Color.White
        Me.Getmore.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Getmore.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Getmore.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Getmore.IsExtension = False
        Me.Getmore.Location = New System.Drawing.Point(0, 0)
        Me.Getmore.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Getmore.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Getmore.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Getmore.Name = "Getmore"
        Me.Getmore.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Getmore.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Getmore.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Getmore.ScaleImageDown = True
        Me.Getmore.Size = New System.Drawing.Size(415, 38)
        Me.Getmore.TabIndex = 0
        Me.Getmore.Text = "Get more extensions..."
        Me.Getmore.TextCentered = True
        Me.Getmore.UserPainted = False
        Me.Getmore.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 105)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(10, 14, 10, 10)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(601, 344)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'ExButton1
        '
        Me.ExButton1.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton1.CenterImage = False
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExButton1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ExButton1.ForeColor = System.Drawing.Color.White
        Me.ExButton1.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton1.IsExtension = False
        Me.ExButton1.Location = New System.Drawing.Point(415, 0)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton1.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton1.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton1.ScaleImageDown = True
        Me.ExButton1.Size = New System.Drawing.Size(186, 38)
        Me.ExButton1.TabIndex = 1
        Me.ExButton1.Text = "More..."
        Me.ExButton1.TextCentered = True
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(601, 449)
        Me.Panel1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ExButton1)
        Me.Panel2.Controls.Add(Me.Getmore)
        Me.Panel2.Location = New System.Drawing.Point(0, 66)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(601, 38)
        Me.Panel2.TabIndex = 2
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateAUserScriptToolStripMenuItem, Me.CreateAnRSSFeedWidgetToolStripMenuItem, Me.GetScriptsFromGreasyforkToolStripMenuItem, Me.GetScriptsFromOpenUserJSToolStripMenuItem, Me.ToolStripSeparator1, Me.CreateYourOwnExtensionsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(225, 142)
        '
        'CreateAUserScriptToolStripMenuItem
        '
        Me.CreateAUserScriptToolStripMenuItem.Name = "CreateAUserScriptToolStripMenuItem"
        Me.CreateAUserScriptToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CreateAUserScriptToolStripMenuItem.Text = "Create a UserScript"
        '
        'CreateAnRSSFeedWidgetToolStripMenuItem
        '
        Me.CreateAnRSSFeedWidgetToolStripMenuItem.Name = "CreateAnRSSFeedWidgetToolStripMenuItem"
        Me.CreateAnRSSFeedWidgetToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CreateAnRSSFeedWidgetToolStripMenuItem.Text = "Create an RSS feed widget "
        '
        'GetScriptsFromGreasyforkToolStripMenuItem
        '
        Me.GetScriptsFromGreasyforkToolStripMenuItem.Name = "GetScriptsFromGreasyforkToolStripMenuItem"
        Me.GetScriptsFromGreasyforkToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.GetScriptsFromGreasyforkToolStripMenuItem.Text = "Get Scripts from Greasyfork"
        '
        'GetScriptsFromOpenUserJSToolStripMenuItem
        '
        Me.GetScriptsFromOpenUserJSToolStripMenuItem.Name = "GetScriptsFromOpenUserJSToolStripMenuItem"
        Me.GetScriptsFromOpenUserJSToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.GetScriptsFromOpenUserJSToolStripMenuItem.Text = "Get Scripts from OpenUserJS"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(221, 6)
        '
        'CreateYourOwnExtensionsToolStripMenuItem
        '
        Me.CreateYourOwnExtensionsToolStripMenuItem.Name = "CreateYourOwnExtensionsToolStripMenuItem"
        Me.CreateYourOwnExtensionsToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CreateYourOwnExtensionsToolStripMenuItem.Text = "Create your own extensions!"
        '
        'Extensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(601, 449)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(596, 455)
        Me.Name = "Extensions"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CreateAUserScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetScriptsFromGreasyforkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetScriptsFromOpenUserJSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateAnRSSFeedWidgetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Getmore As LanneVan.ExButton
    Public WithEvents ExButton1 As LanneVan.ExButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateYourOwnExtensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
