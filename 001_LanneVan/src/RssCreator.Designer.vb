<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSSCreator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSSCreator))
        Me.Label1 = New System.Windows.Forms.Label
        Me.urltext = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.descriptiontext = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NameText = New System.Windows.Forms.TextBox
        Me.ExButton2 = New LanneVan.ExButton
        Me.ExButton1 = New LanneVan.ExButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ExButton3 = New LanneVan.ExButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 175)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 26)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Feed URL:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'urltext
        '
        Me.urltext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urltext.BackColor = System.Drawing.Color.White
        Me.urltext.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.urltext.Location = New System.Drawing.Point(107, 176)
        Me.urltext.Name = "urltext"
        Me.urltext.Size = New System.Drawing.Size(220, 27)
        Me.urltext.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(10, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 26)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Description:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'descriptiontext
        '
        Me.descriptiontext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.descriptiontext.BackColor = System.Drawing.Color.White
        Me.descriptiontext.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.descriptiontext.Location = New System.Drawing.Point(107, 209)
        Me.descriptiontext.Multiline = True
        Me.descriptiontext.Name = "descriptiontext"
        Me.descriptiontext.Size = New System.Drawing.Size(220, 95)
        Me.descriptiontext.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 26)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameText
        '
        Me.NameText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameText.BackColor = System.Drawing.Color.White
        Me.NameText.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.NameText.Location = New System.Drawing.Point(107, 144)
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(220, 27)
        Me.NameText.TabIndex = 12
        '
        'ExButton2
        '
        Me.ExButton2.ButtonScheme = LanneVan.ExButton.ButtonType.Simple
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.Black
        Me.ExButton2.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton2.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.Location = New System.Drawing.Point(262, 321)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(65, 37)
        Me.ExButton2.TabIndex = 15
        Me.ExButton2.Text = "Cancel"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ExButton1
        '
        Me.ExButton1.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton1.ForeColor = System.Drawing.Color.White
        Me.ExButton1.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton1.Location = New System.Drawing.Point(107, 321)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton1.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton1.ScaleImageDown = True
        Me.ExButton1.Size = New System.Drawing.Size(149, 37)
        Me.ExButton1.TabIndex = 14
        Me.ExButton1.Text = "Create Extension"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Image = Global.LanneVan.My.Resources.Resources.feed2
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(339, 49)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Feed Reader Creator"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.LanneVan.My.Resources.Resources.MelvaTra
        Me.PictureBox1.Location = New System.Drawing.Point(16, 63)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(311, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'ExButton3
        '
        Me.ExButton3.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton3.ForeColor = System.Drawing.Color.White
        Me.ExButton3.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.HoverColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton3.Location = New System.Drawing.Point(262, 106)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton3.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton3.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton3.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton3.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton3.ScaleImageDown = True
        Me.ExButton3.Size = New System.Drawing.Size(65, 22)
        Me.ExButton3.TabIndex = 18
        Me.ExButton3.Text = "Change"
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'RSSCreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 366)
        Me.Controls.Add(Me.ExButton3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.ExButton1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.urltext)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.descriptiontext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RSSCreator"
        Me.Text = "RSS Feed Extension Creator"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents urltext As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents descriptiontext As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents ExButton2 As LanneVan.ExButton
    Friend WithEvents ExButton1 As LanneVan.ExButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ExButton3 As LanneVan.ExButton
End Class
