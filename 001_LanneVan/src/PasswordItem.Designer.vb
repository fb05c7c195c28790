<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordItem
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.changeinfo = New LanneVan.ExButton()
        Me.ExButton1 = New LanneVan.ExButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label1.Location = New System.Drawing.Point(34, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "www.domain.com"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.LanneVan.My.Resources.Resources.key
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'changeinfo
        '
        Me.changeinfo.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.changeinfo.CornerRadius = 0
        Me.changeinfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.changeinfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.changeinfo.Font = New System.Drawing.Font("Segoe UI", 8.5!)
        Me.changeinfo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.changeinfo.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.changeinfo.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.changeinfo.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.changeinfo.Location = New System.Drawing.Point(293, 3)
        Me.changeinfo.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.changeinfo.MouseDownColor1 = System.Drawing.Color.Silver
        Me.changeinfo.MouseDownColor2 = System.Drawing.Color.Silver
        Me.changeinfo.Name = "changeinfo"
        Me.changeinfo.NormalBorder = System.Drawing.Color.Silver
        Me.changeinfo.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.changeinfo.NormalColor2 = System.Drawing.SystemColors.Control
        Me.changeinfo.ScaleImageDown = True
        Me.changeinfo.Size = New System.Drawing.Size(150, 24)
        Me.changeinfo.TabIndex = 3
        Me.changeinfo.Text = "Change login information"
        Me.changeinfo.UserPainted = False
        Me.changeinfo.UseVisualStyleBackColor = True
        '
        'ExButton1
        '
        Me.ExButton1.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExButton1.Font = New System.Drawing.Font("Trebuchet MS", 10.25!, System.Drawing.FontStyle.Bold)
        Me.ExButton1.ForeColor = System.Drawing.Color.Black
        Me.ExButton1.HoverBorder = System.Drawing.Color.Red
        Me.ExButton1.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.HoverColor2 = System.Drawing.Color.MistyRose
        Me.ExButton1.Image = Global.LanneVan.My.Resources.Resources.closetabicon
        Me.ExButton1.Location = New System.Drawing.Point(443, 3)
        Me.ExButton1.Margin = New System.Windows.Forms.Padding(5)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton1.Padding = New System.Windows.Forms.Padding(5)
        Me.ExButton1.ScaleImageDown = True
        Me.ExButton1.Size = New System.Drawing.Size(22, 24)
        Me.ExButton1.TabIndex = 4
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'PasswordItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Controls.Add(Me.changeinfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ExButton1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PasswordItem"
        Me.Padding = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.Size = New System.Drawing.Size(468, 31)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents changeinfo As LanneVan.ExButton
    Friend WithEvents ExButton1 As LanneVan.ExButton

End Class
