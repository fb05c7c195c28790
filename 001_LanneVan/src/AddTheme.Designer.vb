<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddTheme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddTheme))
        Me.Button4 = New LanneVan.ExButton()
        Me.BackImage = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tcolor = New System.Windows.Forms.TextBox()
        Me.Toolbar = New System.Windows.Forms.Panel()
        Me.WinColor = New System.Windows.Forms.Panel()
        Me.BackTabColor = New System.Windows.Forms.Panel()
        Me.TabColor = New System.Windows.Forms.Panel()
        Me.Button3 = New LanneVan.ExButton()
        Me.type = New LanneVan.ColorComboBox()
        Me.ComputerScreen = New System.Windows.Forms.PictureBox()
        CType(Me.BackImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.WinColor.SuspendLayout()
        CType(Me.ComputerScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.ButtonScheme = LanneVan.ExButton.ButtonType.Simple
        Me.Button4.CenterImage = False
        Me.Button4.CornerRadius = 0
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.HoverBorder = System.Drawing.Color.Silver
        Me.Button4.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button4.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.Button4.Location = New System.Drawing.Point(336, 466)
        Me.Button4.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.Button4.MouseDownColor1 = System.Drawing.Color.Silver
        Me.Button4.MouseDownColor2 = System.Drawing.Color.Silver
        Me.Button4.Name = "Button4"
        Me.Button4.NormalBorder = System.Drawing.Color.Silver
        Me.Button4.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.Button4.ScaleImageDown = True
        Me.Button4.Size = New System.Drawing.Size(75, 31)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Cancel"
        Me.Button4.UserPainted = False
        Me.Button4.UseVisualStyleBackColor = True
        '
        'BackImage
        '
        Me.BackImage.Image = Global.LanneVan.My.Resources.Resources.melvatrabg
        Me.BackImage.InitialImage = Nothing
        Me.BackImage.Location = New System.Drawing.Point(17, 228)
        Me.BackImage.Name = "BackImage"
        Me.BackImage.Size = New System.Drawing.Size(380, 163)
        Me.BackImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BackImage.TabIndex = 1
        Me.BackImage.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(116, 15)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(286, 29)
        Me.TextBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 26)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(116, 44)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(286, 29)
        Me.TextBox2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 26)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Main color:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(15, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 26)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Theme type:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(13, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 26)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "By:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Panel1.Controls.Add(Me.tcolor)
        Me.Panel1.Controls.Add(Me.Toolbar)
        Me.Panel1.Controls.Add(Me.WinColor)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.BackImage)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.type)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.ComputerScreen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(414, 499)
        Me.Panel1.TabIndex = 7
        '
        'tcolor
        '
        Me.tcolor.BackColor = System.Drawing.Color.White
        Me.tcolor.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcolor.Location = New System.Drawing.Point(116, 86)
        Me.tcolor.Name = "tcolor"
        Me.tcolor.Size = New System.Drawing.Size(286, 29)
        Me.tcolor.TabIndex = 33
        '
        'Toolbar
        '
        Me.Toolbar.BackColor = System.Drawing.SystemColors.Control
        Me.Toolbar.Location = New System.Drawing.Point(17, 204)
        Me.Toolbar.Name = "Toolbar"
        Me.Toolbar.Size = New System.Drawing.Size(380, 30)
        Me.Toolbar.TabIndex = 32
        '
        'WinColor
        '
        Me.WinColor.BackColor = System.Drawing.SystemColors.Desktop
        Me.WinColor.Controls.Add(Me.BackTabColor)
        Me.WinColor.Controls.Add(Me.TabColor)
        Me.WinColor.Location = New System.Drawing.Point(17, 175)
        Me.WinColor.Name = "WinColor"
        Me.WinColor.Size = New System.Drawing.Size(380, 35)
        Me.WinColor.TabIndex = 29
        '
        'BackTabColor
        '
        Me.BackTabColor.BackColor = System.Drawing.SystemColors.Control
        Me.BackTabColor.Location = New System.Drawing.Point(140, 5)
        Me.BackTabColor.Name = "BackTabColor"
        Me.BackTabColor.Size = New System.Drawing.Size(135, 28)
        Me.BackTabColor.TabIndex = 31
        '
        'TabColor
        '
        Me.TabColor.BackColor = System.Drawing.SystemColors.Control
        Me.TabColor.Location = New System.Drawing.Point(3, 5)
        Me.TabColor.Name = "TabColor"
        Me.TabColor.Size = New System.Drawing.Size(135, 28)
        Me.TabColor.TabIndex = 30
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.Button3.CenterImage = False
        Me.Button3.CornerRadius = 5
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.HoverBorder = System.Drawing.Color.Transparent
        Me.Button3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Button3.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(202, 466)
        Me.Button3.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Button3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Button3.Name = "Button3"
        Me.Button3.NormalBorder = System.Drawing.Color.Transparent
        Me.Button3.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.Button3.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.Button3.ScaleImageDown = True
        Me.Button3.Size = New System.Drawing.Size(130, 31)
        Me.Button3.TabIndex = 25
        Me.Button3.Text = "Create theme"
        Me.Button3.UserPainted = False
        Me.Button3.UseVisualStyleBackColor = True
        '
        'type
        '
        Me.type.BackColor = System.Drawing.Color.White
        Me.type.Color = System.Drawing.Color.Black
        Me.type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.type.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.type.FormattingEnabled = True
        Me.type.Location = New System.Drawing.Point(116, 115)
        Me.type.Name = "type"
        Me.type.Size = New System.Drawing.Size(286, 26)
        Me.type.TabIndex = 1
        '
        'ComputerScreen
        '
        Me.ComputerScreen.BackColor = System.Drawing.Color.Transparent
        Me.ComputerScreen.Image = Global.LanneVan.My.Resources.Resources.monitor
        Me.ComputerScreen.InitialImage = Nothing
        Me.ComputerScreen.Location = New System.Drawing.Point(0, 148)
        Me.ComputerScreen.Name = "ComputerScreen"
        Me.ComputerScreen.Size = New System.Drawing.Size(416, 315)
        Me.ComputerScreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ComputerScreen.TabIndex = 28
        Me.ComputerScreen.TabStop = False
        '
        'AddTheme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(414, 499)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddTheme"
        Me.Text = "Add Theme"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        CType(Me.BackImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.WinColor.ResumeLayout(False)
        CType(Me.ComputerScreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button4 As LanneVan.ExButton
    Friend WithEvents BackImage As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents type As LanneVan.ColorComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As LanneVan.ExButton
    Friend WithEvents WinColor As System.Windows.Forms.Panel
    Friend WithEvents ComputerScreen As System.Windows.Forms.PictureBox
    Friend WithEvents BackTabColor As System.Windows.Forms.Panel
    Friend WithEvents TabColor As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As System.Windows.Forms.Panel
    Friend WithEvents tcolor As System.Windows.Forms.TextBox
End Class
