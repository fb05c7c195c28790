<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtensionManagerPanel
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
        Me.ExtensionImage = New System.Windows.Forms.PictureBox()
        Me.Title = New System.Windows.Forms.Label()
        Me.Description = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.status = New System.Windows.Forms.Label()
        Me.Enable = New LanneVan.ExButton()
        Me.Disable = New LanneVan.ExButton()
        CType(Me.ExtensionImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExtensionImage
        '
        Me.ExtensionImage.Location = New System.Drawing.Point(10, 16)
        Me.ExtensionImage.Name = "ExtensionImage"
        Me.ExtensionImage.Size = New System.Drawing.Size(48, 48)
        Me.ExtensionImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ExtensionImage.TabIndex = 0
        Me.ExtensionImage.TabStop = False
        '
        'Title
        '
        Me.Title.AutoEllipsis = True
        Me.Title.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Title.Location = New System.Drawing.Point(68, 6)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(330, 24)
        Me.Title.TabIndex = 1
        Me.Title.Text = "Extension"
        '
        'Description
        '
        Me.Description.AutoEllipsis = True
        Me.Description.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Description.ForeColor = System.Drawing.Color.DimGray
        Me.Description.Location = New System.Drawing.Point(69, 30)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(330, 30)
        Me.Description.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(69, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "UserScript"
        '
        'status
        '
        Me.status.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.status.Location = New System.Drawing.Point(410, 10)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(130, 20)
        Me.status.TabIndex = 4
        Me.status.Text = "Enabled!"
        Me.status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Enable
        '
        Me.Enable.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.Enable.CornerRadius = 0
        Me.Enable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Enable.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Enable.ForeColor = System.Drawing.Color.White
        Me.Enable.HoverBorder = System.Drawing.Color.Transparent
        Me.Enable.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Enable.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Enable.Location = New System.Drawing.Point(430, 36)
        Me.Enable.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Enable.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Enable.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Enable.Name = "Enable"
        Me.Enable.NormalBorder = System.Drawing.Color.Transparent
        Me.Enable.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.Enable.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.Enable.Size = New System.Drawing.Size(90, 28)
        Me.Enable.TabIndex = 5
        Me.Enable.Text = "Enable"
        Me.Enable.UserPainted = False
        Me.Enable.UseVisualStyleBackColor = True
        '
        'Disable
        '
        Me.Disable.ButtonScheme = LanneVan.ExButton.ButtonType.Simple
        Me.Disable.CornerRadius = 0
        Me.Disable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Disable.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Disable.ForeColor = System.Drawing.Color.Black
        Me.Disable.HoverBorder = System.Drawing.Color.Silver
        Me.Disable.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Disable.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.Disable.Location = New System.Drawing.Point(430, 36)
        Me.Disable.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.Disable.MouseDownColor1 = System.Drawing.Color.Silver
        Me.Disable.MouseDownColor2 = System.Drawing.Color.Silver
        Me.Disable.Name = "Disable"
        Me.Disable.NormalBorder = System.Drawing.Color.Silver
        Me.Disable.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Disable.NormalColor2 = System.Drawing.SystemColors.Control
        Me.Disable.Size = New System.Drawing.Size(90, 28)
        Me.Disable.TabIndex = 6
        Me.Disable.Text = "Disable"
        Me.Disable.UserPainted = False
        Me.Disable.UseVisualStyleBackColor = True
        '
        'ExtensionManagerPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.ExtensionImage)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.Enable)
        Me.Controls.Add(Me.Disable)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Name = "ExtensionManagerPanel"
        Me.Size = New System.Drawing.Size(555, 80)
        CType(Me.ExtensionImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExtensionImage As System.Windows.Forms.PictureBox
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents Description As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents status As System.Windows.Forms.Label
    Friend WithEvents Enable As LanneVan.ExButton
    Friend WithEvents Disable As LanneVan.ExButton

End Class
