<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Welcome))
        Me.topmain = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panelsmain = New System.Windows.Forms.Panel()
        Me.steplast = New System.Windows.Forms.Panel()
        Me.ExButton13 = New LanneVan.ExButton()
        Me.ExButton14 = New LanneVan.ExButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.step4 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.loginpw = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.emailpw = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.emailadd = New System.Windows.Forms.TextBox()
        Me.ExButton10 = New LanneVan.ExButton()
        Me.ExButton11 = New LanneVan.ExButton()
        Me.skip4 = New LanneVan.ExButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.step3 = New System.Windows.Forms.Panel()
        Me.storehist = New System.Windows.Forms.CheckBox()
        Me.ExButton7 = New LanneVan.ExButton()
        Me.ExButton8 = New LanneVan.ExButton()
        Me.skip5 = New LanneVan.ExButton()
        Me.dnt = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.step2 = New System.Windows.Forms.Panel()
        Me.ExButton4 = New LanneVan.ExButton()
        Me.ExButton5 = New LanneVan.ExButton()
        Me.skip3 = New LanneVan.ExButton()
        Me.blockpopups = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.step1 = New System.Windows.Forms.Panel()
        Me.ExButton2 = New LanneVan.ExButton()
        Me.skip1 = New LanneVan.ExButton()
        Me.restore = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.homepg = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.step5 = New System.Windows.Forms.Panel()
        Me.ExButton16 = New LanneVan.ExButton()
        Me.ExButton17 = New LanneVan.ExButton()
        Me.skip2 = New LanneVan.ExButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.topmain.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelsmain.SuspendLayout()
        Me.steplast.SuspendLayout()
        Me.step4.SuspendLayout()
        Me.step3.SuspendLayout()
        Me.step2.SuspendLayout()
        Me.step1.SuspendLayout()
        Me.step5.SuspendLayout()
        Me.SuspendLayout()
        '
        'topmain
        '
        Me.topmain.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.topmain.Controls.Add(Me.PictureBox1)
        Me.topmain.Controls.Add(Me.Label1)
        Me.topmain.Dock = System.Windows.Forms.DockStyle.Top
        Me.topmain.Location = New System.Drawing.Point(0, 0)
        Me.topmain.Name = "topmain"
        Me.topmain.Size = New System.Drawing.Size(633, 94)
        Me.topmain.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.MelvaTra
        Me.PictureBox1.Location = New System.Drawing.Point(13, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(83, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(538, 74)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to MelvaTra!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelsmain
        '
        Me.panelsmain.Controls.Add(Me.steplast)
        Me.panelsmain.Controls.Add(Me.step4)
        Me.panelsmain.Controls.Add(Me.step3)
        Me.panelsmain.Controls.Add(Me.step2)
        Me.panelsmain.Controls.Add(Me.step1)
        Me.panelsmain.Controls.Add(Me.step5)
        Me.panelsmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelsmain.Location = New System.Drawing.Point(0, 94)
        Me.panelsmain.Name = "panelsmain"
        Me.panelsmain.Size = New System.Drawing.Size(633, 282)
        Me.panelsmain.TabIndex = 1
        '
        'steplast
        '
        Me.steplast.Controls.Add(Me.ExButton13)
        Me.steplast.Controls.Add(Me.ExButton14)
        Me.steplast.Controls.Add(Me.Label18)
        Me.steplast.Controls.Add(Me.Label19)
        Me.steplast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.steplast.Location = New System.Drawing.Point(0, 0)
        Me.steplast.Name = "steplast"
        Me.steplast.Size = New System.Drawing.Size(633, 282)
        Me.steplast.TabIndex = 6
        '
        'ExButton13
        '
        Me.ExButton13.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton13.CenterImage = False
        Me.ExButton13.CornerRadius = 0
        Me.ExButton13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton13.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton13.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton13.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton13.IsExtension = False
        Me.ExButton13.Location = New System.Drawing.Point(421, 238)
        Me.ExButton13.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton13.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton13.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton13.Name = "ExButton13"
        Me.ExButton13.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton13.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton13.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton13.ScaleImageDown = True
        Me.ExButton13.Size = New System.Drawing.Size(97, 32)
        Me.ExButton13.TabIndex = 11
        Me.ExButton13.Text = "Previous"
        Me.ExButton13.TextCentered = True
        Me.ExButton13.UserPainted = False
        Me.ExButton13.UseVisualStyleBackColor = True
        '
        'ExButton14
        '
        Me.ExButton14.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.ExButton14.CenterImage = False
        Me.ExButton14.CornerRadius = 0
        Me.ExButton14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton14.ForeColor = System.Drawing.Color.White
        Me.ExButton14.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton14.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton14.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton14.IsExtension = False
        Me.ExButton14.Location = New System.Drawing.Point(524, 238)
        Me.ExButton14.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton14.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton14.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton14.Name = "ExButton14"
        Me.ExButton14.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton14.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton14.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton14.ScaleImageDown = True
        Me.ExButton14.Size = New System.Drawing.Size(97, 32)
        Me.ExButton14.TabIndex = 10
        Me.ExButton14.Text = "Finish"
        Me.ExButton14.TextCentered = True
        Me.ExButton14.UserPainted = False
        Me.ExButton14.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(12, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(609, 91)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Phew! That wasn't that bad, now was it? But it's time to move on. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Just click the ""finish"" but" & _
            "ton below and we'll head on to the browsing!"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(12, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(474, 60)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Lets get started!"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'step4
        '
        Me.step4.Controls.Add(Me.Label14)
        Me.step4.Controls.Add(Me.loginpw)
        Me.step4.Controls.Add(Me.Label13)
        Me.step4.Controls.Add(Me.emailpw)
        Me.step4.Controls.Add(Me.Label12)
        Me.step4.Controls.Add(Me.emailadd)
        Me.step4.Controls.Add(Me.ExButton10)
        Me.step4.Controls.Add(Me.ExButton11)
        Me.step4.Controls.Add(Me.skip4)
        Me.step4.Controls.Add(Me.Label10)
        Me.step4.Controls.Add(Me.Label11)
        Me.step4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.step4.Location = New System.Drawing.Point(0, 0)
        Me.step4.Name = "step4"
        Me.step4.Size = New System.Drawing.Size(633, 282)
        Me.step4.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(353, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 32)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Login password:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'loginpw
        '
        Me.loginpw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.loginpw.Location = New System.Drawing.Point(492, 157)
        Me.loginpw.Name = "loginpw"
        Me.loginpw.Size = New System.Drawing.Size(129, 25)
        Me.loginpw.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(12, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(133, 32)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Email password: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'emailpw
        '
        Me.emailpw.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.emailpw.Location = New System.Drawing.Point(151, 193)
        Me.emailpw.Name = "emailpw"
        Me.emailpw.Size = New System.Drawing.Size(198, 25)
        Me.emailpw.TabIndex = 14
        Me.emailpw.UseSystemPasswordChar = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(12, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 32)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Email address: "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'emailadd
        '
        Me.emailadd.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.emailadd.Location = New System.Drawing.Point(151, 157)
        Me.emailadd.Name = "emailadd"
        Me.emailadd.Size = New System.Drawing.Size(198, 25)
        Me.emailadd.TabIndex = 12
        '
        'ExButton10
        '
        Me.ExButton10.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton10.CenterImage = False
        Me.ExButton10.CornerRadius = 0
        Me.ExButton10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton10.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton10.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton10.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton10.IsExtension = False
        Me.ExButton10.Location = New System.Drawing.Point(421, 238)
        Me.ExButton10.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton10.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton10.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton10.Name = "ExButton10"
        Me.ExButton10.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton10.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton10.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton10.ScaleImageDown = True
        Me.ExButton10.Size = New System.Drawing.Size(97, 32)
        Me.ExButton10.TabIndex = 11
        Me.ExButton10.Text = "Previous"
        Me.ExButton10.TextCentered = True
        Me.ExButton10.UserPainted = False
        Me.ExButton10.UseVisualStyleBackColor = True
        '
        'ExButton11
        '
        Me.ExButton11.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton11.CenterImage = False
        Me.ExButton11.CornerRadius = 0
        Me.ExButton11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton11.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton11.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton11.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton11.IsExtension = False
        Me.ExButton11.Location = New System.Drawing.Point(524, 238)
        Me.ExButton11.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton11.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton11.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton11.Name = "ExButton11"
        Me.ExButton11.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton11.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton11.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton11.ScaleImageDown = True
        Me.ExButton11.Size = New System.Drawing.Size(97, 32)
        Me.ExButton11.TabIndex = 10
        Me.ExButton11.Text = "Next"
        Me.ExButton11.TextCentered = True
        Me.ExButton11.UserPainted = False
        Me.ExButton11.UseVisualStyleBackColor = True
        '
        'skip4
        '
        Me.skip4.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.skip4.CenterImage = False
        Me.skip4.CornerRadius = 0
        Me.skip4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.skip4.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.skip4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.skip4.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.skip4.IsExtension = False
        Me.skip4.Location = New System.Drawing.Point(13, 238)
        Me.skip4.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip4.Name = "skip4"
        Me.skip4.NormalBorder = System.Drawing.Color.Silver
        Me.skip4.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.skip4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.skip4.ScaleImageDown = True
        Me.skip4.Size = New System.Drawing.Size(97, 32)
        Me.skip4.TabIndex = 9
        Me.skip4.Text = "Skip"
        Me.skip4.TextCentered = True
        Me.skip4.UserPainted = False
        Me.skip4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(12, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(609, 74)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(12, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(474, 60)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Step four: passwords (optional)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'step3
        '
        Me.step3.Controls.Add(Me.storehist)
        Me.step3.Controls.Add(Me.ExButton7)
        Me.step3.Controls.Add(Me.ExButton8)
        Me.step3.Controls.Add(Me.skip5)
        Me.step3.Controls.Add(Me.dnt)
        Me.step3.Controls.Add(Me.Label4)
        Me.step3.Controls.Add(Me.Label9)
        Me.step3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.step3.Location = New System.Drawing.Point(0, 0)
        Me.step3.Name = "step3"
        Me.step3.Size = New System.Drawing.Size(633, 282)
        Me.step3.TabIndex = 4
        '
        'storehist
        '
        Me.storehist.AutoSize = True
        Me.storehist.Checked = True
        Me.storehist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.storehist.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.storehist.ForeColor = System.Drawing.Color.DimGray
        Me.storehist.Location = New System.Drawing.Point(16, 182)
        Me.storehist.Name = "storehist"
        Me.storehist.Size = New System.Drawing.Size(169, 25)
        Me.storehist.TabIndex = 12
        Me.storehist.Text = "Store history entries"
        Me.storehist.UseVisualStyleBackColor = True
        '
        'ExButton7
        '
        Me.ExButton7.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton7.CenterImage = False
        Me.ExButton7.CornerRadius = 0
        Me.ExButton7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton7.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton7.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton7.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton7.IsExtension = False
        Me.ExButton7.Location = New System.Drawing.Point(421, 238)
        Me.ExButton7.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton7.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton7.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton7.Name = "ExButton7"
        Me.ExButton7.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton7.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton7.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton7.ScaleImageDown = True
        Me.ExButton7.Size = New System.Drawing.Size(97, 32)
        Me.ExButton7.TabIndex = 11
        Me.ExButton7.Text = "Previous"
        Me.ExButton7.TextCentered = True
        Me.ExButton7.UserPainted = False
        Me.ExButton7.UseVisualStyleBackColor = True
        '
        'ExButton8
        '
        Me.ExButton8.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton8.CenterImage = False
        Me.ExButton8.CornerRadius = 0
        Me.ExButton8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton8.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton8.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton8.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton8.IsExtension = False
        Me.ExButton8.Location = New System.Drawing.Point(524, 238)
        Me.ExButton8.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton8.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton8.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton8.Name = "ExButton8"
        Me.ExButton8.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton8.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton8.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton8.ScaleImageDown = True
        Me.ExButton8.Size = New System.Drawing.Size(97, 32)
        Me.ExButton8.TabIndex = 10
        Me.ExButton8.Text = "Next"
        Me.ExButton8.TextCentered = True
        Me.ExButton8.UserPainted = False
        Me.ExButton8.UseVisualStyleBackColor = True
        '
        'skip5
        '
        Me.skip5.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.skip5.CenterImage = False
        Me.skip5.CornerRadius = 0
        Me.skip5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.skip5.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.skip5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.skip5.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.skip5.IsExtension = False
        Me.skip5.Location = New System.Drawing.Point(13, 238)
        Me.skip5.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip5.Name = "skip5"
        Me.skip5.NormalBorder = System.Drawing.Color.Silver
        Me.skip5.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.skip5.NormalColor2 = System.Drawing.SystemColors.Control
        Me.skip5.ScaleImageDown = True
        Me.skip5.Size = New System.Drawing.Size(97, 32)
        Me.skip5.TabIndex = 9
        Me.skip5.Text = "Skip"
        Me.skip5.TextCentered = True
        Me.skip5.UserPainted = False
        Me.skip5.UseVisualStyleBackColor = True
        '
        'dnt
        '
        Me.dnt.AutoSize = True
        Me.dnt.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.dnt.ForeColor = System.Drawing.Color.DimGray
        Me.dnt.Location = New System.Drawing.Point(16, 150)
        Me.dnt.Name = "dnt"
        Me.dnt.Size = New System.Drawing.Size(394, 25)
        Me.dnt.TabIndex = 5
        Me.dnt.Text = "Enable sending Do Not Track requests on navigation."
        Me.dnt.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(609, 60)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "MelvaTra comes with many privacy and security features that you can choose to tog" & _
            "gle on and off. "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(474, 60)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Step three: privacy settings"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'step2
        '
        Me.step2.Controls.Add(Me.ExButton4)
        Me.step2.Controls.Add(Me.ExButton5)
        Me.step2.Controls.Add(Me.skip3)
        Me.step2.Controls.Add(Me.blockpopups)
        Me.step2.Controls.Add(Me.Label7)
        Me.step2.Controls.Add(Me.Label8)
        Me.step2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.step2.Location = New System.Drawing.Point(0, 0)
        Me.step2.Name = "step2"
        Me.step2.Size = New System.Drawing.Size(633, 282)
        Me.step2.TabIndex = 3
        '
        'ExButton4
        '
        Me.ExButton4.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton4.CenterImage = False
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton4.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton4.IsExtension = False
        Me.ExButton4.Location = New System.Drawing.Point(421, 238)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton4.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton4.ScaleImageDown = True
        Me.ExButton4.Size = New System.Drawing.Size(97, 32)
        Me.ExButton4.TabIndex = 11
        Me.ExButton4.Text = "Previous"
        Me.ExButton4.TextCentered = True
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = True
        '
        'ExButton5
        '
        Me.ExButton5.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton5.CenterImage = False
        Me.ExButton5.CornerRadius = 0
        Me.ExButton5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton5.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton5.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton5.IsExtension = False
        Me.ExButton5.Location = New System.Drawing.Point(524, 238)
        Me.ExButton5.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.Name = "ExButton5"
        Me.ExButton5.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton5.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton5.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton5.ScaleImageDown = True
        Me.ExButton5.Size = New System.Drawing.Size(97, 32)
        Me.ExButton5.TabIndex = 10
        Me.ExButton5.Text = "Next"
        Me.ExButton5.TextCentered = True
        Me.ExButton5.UserPainted = False
        Me.ExButton5.UseVisualStyleBackColor = True
        '
        'skip3
        '
        Me.skip3.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.skip3.CenterImage = False
        Me.skip3.CornerRadius = 0
        Me.skip3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.skip3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.skip3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.skip3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.skip3.IsExtension = False
        Me.skip3.Location = New System.Drawing.Point(13, 238)
        Me.skip3.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip3.Name = "skip3"
        Me.skip3.NormalBorder = System.Drawing.Color.Silver
        Me.skip3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.skip3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.skip3.ScaleImageDown = True
        Me.skip3.Size = New System.Drawing.Size(97, 32)
        Me.skip3.TabIndex = 9
        Me.skip3.Text = "Skip"
        Me.skip3.TextCentered = True
        Me.skip3.UserPainted = False
        Me.skip3.UseVisualStyleBackColor = True
        '
        'blockpopups
        '
        Me.blockpopups.AutoSize = True
        Me.blockpopups.Checked = True
        Me.blockpopups.CheckState = System.Windows.Forms.CheckState.Checked
        Me.blockpopups.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.blockpopups.ForeColor = System.Drawing.Color.DimGray
        Me.blockpopups.Location = New System.Drawing.Point(19, 152)
        Me.blockpopups.Name = "blockpopups"
        Me.blockpopups.Size = New System.Drawing.Size(169, 25)
        Me.blockpopups.TabIndex = 5
        Me.blockpopups.Text = "Block those popups!"
        Me.blockpopups.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(12, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(609, 60)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Popups can be annoying. Fortunately, MelvaTra comes with a popup blocker. You ca" & _
            "n choose to enable it below."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(12, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(474, 60)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Step two: block popup windows"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'step1
        '
        Me.step1.Controls.Add(Me.ExButton2)
        Me.step1.Controls.Add(Me.skip1)
        Me.step1.Controls.Add(Me.restore)
        Me.step1.Controls.Add(Me.Label6)
        Me.step1.Controls.Add(Me.homepg)
        Me.step1.Controls.Add(Me.Label5)
        Me.step1.Controls.Add(Me.Label3)
        Me.step1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.step1.Location = New System.Drawing.Point(0, 0)
        Me.step1.Name = "step1"
        Me.step1.Size = New System.Drawing.Size(633, 282)
        Me.step1.TabIndex = 2
        '
        'ExButton2
        '
        Me.ExButton2.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton2.CenterImage = False
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.IsExtension = False
        Me.ExButton2.Location = New System.Drawing.Point(524, 238)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(97, 32)
        Me.ExButton2.TabIndex = 7
        Me.ExButton2.Text = "Next"
        Me.ExButton2.TextCentered = True
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'skip1
        '
        Me.skip1.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.skip1.CenterImage = False
        Me.skip1.CornerRadius = 0
        Me.skip1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.skip1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.skip1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.skip1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.skip1.IsExtension = False
        Me.skip1.Location = New System.Drawing.Point(13, 238)
        Me.skip1.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip1.Name = "skip1"
        Me.skip1.NormalBorder = System.Drawing.Color.Silver
        Me.skip1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.skip1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.skip1.ScaleImageDown = True
        Me.skip1.Size = New System.Drawing.Size(97, 32)
        Me.skip1.TabIndex = 6
        Me.skip1.Text = "Skip"
        Me.skip1.TextCentered = True
        Me.skip1.UserPainted = False
        Me.skip1.UseVisualStyleBackColor = True
        '
        'restore
        '
        Me.restore.AutoSize = True
        Me.restore.Checked = True
        Me.restore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.restore.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.restore.ForeColor = System.Drawing.Color.DimGray
        Me.restore.Location = New System.Drawing.Point(19, 192)
        Me.restore.Name = "restore"
        Me.restore.Size = New System.Drawing.Size(377, 25)
        Me.restore.TabIndex = 5
        Me.restore.Text = "Would you like to restore your session on startup?"
        Me.restore.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(15, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 32)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Please enter homepage:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'homepg
        '
        Me.homepg.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.homepg.Location = New System.Drawing.Point(221, 151)
        Me.homepg.Name = "homepg"
        Me.homepg.Size = New System.Drawing.Size(400, 25)
        Me.homepg.TabIndex = 3
        Me.homepg.Text = "https://www.google.com"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(12, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(609, 60)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "This page will be displayed when you click the home button or on startup if you ch" & _
            "oose to not restore your session."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(404, 60)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Step one: setting a home page"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'step5
        '
        Me.step5.Controls.Add(Me.ExButton16)
        Me.step5.Controls.Add(Me.ExButton17)
        Me.step5.Controls.Add(Me.skip2)
        Me.step5.Controls.Add(Me.Label15)
        Me.step5.Controls.Add(Me.Label16)
        Me.step5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.step5.Location = New System.Drawing.Point(0, 0)
        Me.step5.Name = "step5"
        Me.step5.Size = New System.Drawing.Size(633, 282)
        Me.step5.TabIndex = 7
        '
        'ExButton16
        '
        Me.ExButton16.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton16.CenterImage = False
        Me.ExButton16.CornerRadius = 0
        Me.ExButton16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton16.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton16.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton16.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton16.IsExtension = False
        Me.ExButton16.Location = New System.Drawing.Point(421, 238)
        Me.ExButton16.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton16.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton16.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton16.Name = "ExButton16"
        Me.ExButton16.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton16.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton16.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton16.ScaleImageDown = True
        Me.ExButton16.Size = New System.Drawing.Size(97, 32)
        Me.ExButton16.TabIndex = 11
        Me.ExButton16.Text = "Previous"
        Me.ExButton16.TextCentered = True
        Me.ExButton16.UserPainted = False
        Me.ExButton16.UseVisualStyleBackColor = True
        '
        'ExButton17
        '
        Me.ExButton17.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton17.CenterImage = False
        Me.ExButton17.CornerRadius = 0
        Me.ExButton17.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton17.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton17.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton17.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton17.IsExtension = False
        Me.ExButton17.Location = New System.Drawing.Point(524, 238)
        Me.ExButton17.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton17.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton17.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton17.Name = "ExButton17"
        Me.ExButton17.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton17.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton17.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton17.ScaleImageDown = True
        Me.ExButton17.Size = New System.Drawing.Size(97, 32)
        Me.ExButton17.TabIndex = 10
        Me.ExButton17.Text = "Next"
        Me.ExButton17.TextCentered = True
        Me.ExButton17.UserPainted = False
        Me.ExButton17.UseVisualStyleBackColor = True
        '
        'skip2
        '
        Me.skip2.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.skip2.CenterImage = False
        Me.skip2.CornerRadius = 0
        Me.skip2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.skip2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.skip2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.skip2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.skip2.IsExtension = False
        Me.skip2.Location = New System.Drawing.Point(13, 238)
        Me.skip2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.skip2.Name = "skip2"
        Me.skip2.NormalBorder = System.Drawing.Color.Silver
        Me.skip2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.skip2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.skip2.ScaleImageDown = True
        Me.skip2.Size = New System.Drawing.Size(97, 32)
        Me.skip2.TabIndex = 9
        Me.skip2.Text = "Skip"
        Me.skip2.TextCentered = True
        Me.skip2.UserPainted = False
        Me.skip2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(12, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(609, 148)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(12, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(474, 60)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Step five: Add-ons"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Welcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(633, 376)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelsmain)
        Me.Controls.Add(Me.topmain)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Welcome"
        Me.Text = "Getting Started"
        Me.topmain.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelsmain.ResumeLayout(False)
        Me.steplast.ResumeLayout(False)
        Me.step4.ResumeLayout(False)
        Me.step4.PerformLayout()
        Me.step3.ResumeLayout(False)
        Me.step3.PerformLayout()
        Me.step2.ResumeLayout(False)
        Me.step2.PerformLayout()
        Me.step1.ResumeLayout(False)
        Me.step1.PerformLayout()
        Me.step5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents topmain As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents panelsmain As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents step1 As System.Windows.Forms.Panel
    Friend WithEvents step4 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents loginpw As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents emailpw As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents emailadd As System.Windows.Forms.TextBox
    Friend WithEvents ExButton10 As LanneVan.ExButton
    Friend WithEvents ExButton11 As LanneVan.ExButton
    Friend WithEvents skip4 As LanneVan.ExButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents step3 As System.Windows.Forms.Panel
    Friend WithEvents storehist As System.Windows.Forms.CheckBox
    Friend WithEvents ExButton7 As LanneVan.ExButton
    Friend WithEvents ExButton8 As LanneVan.ExButton
    Friend WithEvents skip5 As LanneVan.ExButton
    Friend WithEvents dnt As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents step2 As System.Windows.Forms.Panel
    Friend WithEvents ExButton4 As LanneVan.ExButton
    Friend WithEvents ExButton5 As LanneVan.ExButton
    Friend WithEvents skip3 As LanneVan.ExButton
    Friend WithEvents blockpopups As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ExButton2 As LanneVan.ExButton
    Friend WithEvents skip1 As LanneVan.ExButton
    Friend WithEvents restore As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents homepg As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents step5 As System.Windows.Forms.Panel
    Friend WithEvents ExButton16 As LanneVan.ExButton
    Friend WithEvents ExButton17 As LanneVan.ExButton
    Friend WithEvents skip2 As LanneVan.ExButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents steplast As System.Windows.Forms.Panel
    Friend WithEvents ExButton13 As LanneVan.ExButton
    Friend WithEvents ExButton14 As LanneVan.ExButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
