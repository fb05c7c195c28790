<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Themes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Themes))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ExButton4 = New LanneVan.ExButton()
        Me.ThemeName = New System.Windows.Forms.Label()
        Me.ExButton2 = New LanneVan.ExButton()
        Me.ThemeImage = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Themeby = New System.Windows.Forms.Label()
        Me.BackImage = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ThemeImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.ThemeImage)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Themeby)
        Me.Panel1.Controls.Add(Me.BackImage)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 711)
        Me.Panel1.TabIndex = 8
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ExButton4)
        Me.Panel2.Controls.Add(Me.ThemeName)
        Me.Panel2.Controls.Add(Me.ExButton2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 230)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(602, 37)
        Me.Panel2.TabIndex = 10
        '
        'ExButton4
        '
        Me.ExButton4.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.ExButton4.CenterImage = False
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton4.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton4.ForeColor = System.Drawing.Color.White
        Me.ExButton4.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton4.Image = CType(resources.GetObject("ExButton4.Image"), System.Drawing.Image)
        Me.ExButton4.Location = New System.Drawing.Point(511, 0)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton4.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton4.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton4.ScaleImageDown = True
        Me.ExButton4.Size = New System.Drawing.Size(91, 37)
        Me.ExButton4.TabIndex = 3
        Me.ExButton4.Text = "  Store"
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = True
        '
        'ThemeName
        '
        Me.ThemeName.BackColor = System.Drawing.Color.Transparent
        Me.ThemeName.Dock = System.Windows.Forms.DockStyle.Left
        Me.ThemeName.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.ThemeName.ForeColor = System.Drawing.Color.White
        Me.ThemeName.Location = New System.Drawing.Point(85, 0)
        Me.ThemeName.Name = "ThemeName"
        Me.ThemeName.Size = New System.Drawing.Size(428, 37)
        Me.ThemeName.TabIndex = 4
        Me.ThemeName.Text = "Theme"
        Me.ThemeName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExButton2
        '
        Me.ExButton2.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton2.CenterImage = False
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.Location = New System.Drawing.Point(0, 0)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(85, 37)
        Me.ExButton2.TabIndex = 3
        Me.ExButton2.Text = "New"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ThemeImage
        '
        Me.ThemeImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThemeImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ThemeImage.Image = My.Resources.Resources.melvatrabg
        Me.ThemeImage.Location = New System.Drawing.Point(154, 12)
        Me.ThemeImage.Name = "ThemeImage"
        Me.ThemeImage.Size = New System.Drawing.Size(293, 169)
        Me.ThemeImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ThemeImage.TabIndex = 9
        Me.ThemeImage.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 268)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(602, 443)
        Me.FlowLayoutPanel1.TabIndex = 7
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'Themeby
        '
        Me.Themeby.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Themeby.BackColor = System.Drawing.Color.Transparent
        Me.Themeby.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Themeby.ForeColor = System.Drawing.Color.White
        Me.Themeby.Location = New System.Drawing.Point(163, 270)
        Me.Themeby.Name = "Themeby"
        Me.Themeby.Size = New System.Drawing.Size(271, 10)
        Me.Themeby.TabIndex = 4
        Me.Themeby.Text = "by: "
        Me.Themeby.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Themeby.Visible = False
        '
        'BackImage
        '
        Me.BackImage.BackColor = System.Drawing.Color.Transparent
        Me.BackImage.BackgroundImage = My.Resources.Resources.monitor
        Me.BackImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BackImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.BackImage.Location = New System.Drawing.Point(0, 0)
        Me.BackImage.Name = "BackImage"
        Me.BackImage.Size = New System.Drawing.Size(602, 230)
        Me.BackImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BackImage.TabIndex = 8
        Me.BackImage.TabStop = False
        '
        'Themes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(602, 711)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(618, 750)
        Me.Name = "Themes"
        Me.Text = "Themes"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ThemeImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExButton2 As LanneVan.ExButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Themeby As System.Windows.Forms.Label
    Friend WithEvents ThemeName As System.Windows.Forms.Label
    Friend WithEvents ExButton4 As LanneVan.ExButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BackImage As System.Windows.Forms.PictureBox
    Friend WithEvents ThemeImage As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
