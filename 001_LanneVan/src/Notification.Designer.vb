<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notification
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
        Me.CloseBtn = New LanneVan.ExButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cancelbtn = New LanneVan.ExButton()
        Me.mainbtn = New LanneVan.ExButton()
        Me.uptimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseBtn
        '
        Me.CloseBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CloseBtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.CloseBtn.CenterImage = False
        Me.CloseBtn.CornerRadius = 0
        Me.CloseBtn.HoverBorder = System.Drawing.Color.Red
        Me.CloseBtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CloseBtn.HoverColor2 = System.Drawing.Color.MistyRose
        Me.CloseBtn.Image = Global.LanneVan.My.Resources.Resources.close
        Me.CloseBtn.IsExtension = False
        Me.CloseBtn.Location = New System.Drawing.Point(361, 12)
        Me.CloseBtn.MouseDownBorder = System.Drawing.Color.Silver
        Me.CloseBtn.MouseDownColor1 = System.Drawing.SystemColors.Control
        Me.CloseBtn.MouseDownColor2 = System.Drawing.SystemColors.Control
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.NormalBorder = System.Drawing.Color.Transparent
        Me.CloseBtn.NormalColor1 = System.Drawing.Color.White
        Me.CloseBtn.NormalColor2 = System.Drawing.Color.White
        Me.CloseBtn.ScaleImageDown = True
        Me.CloseBtn.Size = New System.Drawing.Size(25, 25)
        Me.CloseBtn.TabIndex = 2
        Me.CloseBtn.TextCentered = True
        Me.CloseBtn.UserPainted = False
        Me.CloseBtn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(84, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(271, 90)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = """Lorem ipsum dolor sit amet, consectetur adipiscing elit, sed do eiusmod tempor in" & _
            "cididunt ut labore et dolore magna aliqua nulla pariatur." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(13, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'cancelbtn
        '
        Me.cancelbtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.cancelbtn.CenterImage = False
        Me.cancelbtn.CornerRadius = 0
        Me.cancelbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cancelbtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cancelbtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cancelbtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cancelbtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cancelbtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cancelbtn.IsExtension = False
        Me.cancelbtn.Location = New System.Drawing.Point(0, 142)
        Me.cancelbtn.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cancelbtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cancelbtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.cancelbtn.Name = "cancelbtn"
        Me.cancelbtn.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.cancelbtn.NormalColor1 = System.Drawing.Color.White
        Me.cancelbtn.NormalColor2 = System.Drawing.Color.White
        Me.cancelbtn.ScaleImageDown = True
        Me.cancelbtn.Size = New System.Drawing.Size(398, 36)
        Me.cancelbtn.TabIndex = 5
        Me.cancelbtn.Text = "DISMISS"
        Me.cancelbtn.TextCentered = True
        Me.cancelbtn.UserPainted = False
        Me.cancelbtn.UseVisualStyleBackColor = True
        '
        'mainbtn
        '
        Me.mainbtn.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.mainbtn.CenterImage = False
        Me.mainbtn.CornerRadius = 0
        Me.mainbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mainbtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mainbtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mainbtn.ForeColor = System.Drawing.Color.White
        Me.mainbtn.HoverBorder = System.Drawing.Color.Transparent
        Me.mainbtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.mainbtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.mainbtn.IsExtension = False
        Me.mainbtn.Location = New System.Drawing.Point(0, 106)
        Me.mainbtn.MouseDownBorder = System.Drawing.Color.Transparent
        Me.mainbtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.mainbtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.mainbtn.Name = "mainbtn"
        Me.mainbtn.NormalBorder = System.Drawing.Color.Transparent
        Me.mainbtn.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.mainbtn.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.mainbtn.ScaleImageDown = True
        Me.mainbtn.Size = New System.Drawing.Size(398, 36)
        Me.mainbtn.TabIndex = 6
        Me.mainbtn.Text = "OK"
        Me.mainbtn.TextCentered = True
        Me.mainbtn.UserPainted = False
        Me.mainbtn.UseVisualStyleBackColor = True
        '
        'uptimer
        '
        Me.uptimer.Enabled = True
        Me.uptimer.Interval = 1000
        '
        'Notification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(398, 178)
        Me.Controls.Add(Me.mainbtn)
        Me.Controls.Add(Me.cancelbtn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CloseBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Notification"
        Me.ShowInTaskbar = False
        Me.Text = "MelvaTra Notification"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseBtn As ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cancelbtn As ExButton
    Friend WithEvents mainbtn As ExButton
    Friend WithEvents uptimer As System.Windows.Forms.Timer
End Class
