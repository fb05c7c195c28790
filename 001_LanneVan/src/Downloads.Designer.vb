<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Downloads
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Downloads))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ExButton3 = New LanneVan.ExButton()
        Me.ExButton4 = New LanneVan.ExButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semilight", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(79, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(341, 61)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Downloads"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton3.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton3.CenterImage = False
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton3.Location = New System.Drawing.Point(436, 22)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.ScaleImageDown = True
        Me.ExButton3.Size = New System.Drawing.Size(100, 36)
        Me.ExButton3.TabIndex = 12
        Me.ExButton3.Text = "New..."
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'ExButton4
        '
        Me.ExButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton4.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton4.CenterImage = False
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ExButton4.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton4.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton4.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton4.Location = New System.Drawing.Point(542, 22)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton4.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton4.ScaleImageDown = True
        Me.ExButton4.Size = New System.Drawing.Size(100, 36)
        Me.ExButton4.TabIndex = 10
        Me.ExButton4.Text = "Clear"
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 80)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(658, 451)
        Me.FlowLayoutPanel1.TabIndex = 15
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.MelvaTra
        Me.PictureBox2.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Downloads
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(658, 531)
        Me.Controls.Add(Me.ExButton3)
        Me.Controls.Add(Me.ExButton4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(674, 570)
        Me.MinimumSize = New System.Drawing.Size(674, 570)
        Me.Name = "Downloads"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ExButton3 As ExButton
    Friend WithEvents ExButton4 As ExButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
