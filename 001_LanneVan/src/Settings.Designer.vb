<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SettingsTab1 = New LanneVan.SettingsTab()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.homepage = New System.Windows.Forms.TextBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dpathbrowse = New LanneVan.ExButton()
        Me.downloadpathlb = New System.Windows.Forms.Label()
        Me.downloadpath = New System.Windows.Forms.TextBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.emailpassword = New System.Windows.Forms.TextBox()
        Me.emailaddress = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.masterpassword = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.ExButton9 = New LanneVan.ExButton()
        Me.ExButton8 = New LanneVan.ExButton()
        Me.ExButton7 = New LanneVan.ExButton()
        Me.ExButton6 = New LanneVan.ExButton()
        Me.ExButton5 = New LanneVan.ExButton()
        Me.RichTextBox1 = New System.Windows.Forms.TextBox()
        Me.ExButton4 = New LanneVan.ExButton()
        Me.ExButton3 = New LanneVan.ExButton()
        Me.ExButton2 = New LanneVan.ExButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button3 = New LanneVan.ExButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.clearfavicon = New System.Windows.Forms.CheckBox()
        Me.cleartheme = New System.Windows.Forms.CheckBox()
        Me.clearfavs = New System.Windows.Forms.CheckBox()
        Me.clearpass = New System.Windows.Forms.CheckBox()
        Me.cleardload = New System.Windows.Forms.CheckBox()
        Me.clearcook = New System.Windows.Forms.CheckBox()
        Me.clearcache = New System.Windows.Forms.CheckBox()
        Me.clearhist = New System.Windows.Forms.CheckBox()
        Me.Button2 = New LanneVan.ExButton()
        Me.dataclear = New LanneVan.ExButton()
        Me.fav = New LanneVan.ExButton()
        Me.Button4 = New LanneVan.ExButton()
        Me.downloads = New LanneVan.ExButton()
        Me.history = New LanneVan.ExButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.SettingsTab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "cog.png")
        Me.ImageList1.Images.SetKeyName(1, "cookie.png")
        Me.ImageList1.Images.SetKeyName(2, "droplet.png")
        Me.ImageList1.Images.SetKeyName(3, "puzzle.png")
        Me.ImageList1.Images.SetKeyName(4, "wrench.png")
        Me.ImageList1.Images.SetKeyName(5, "dashboard.png")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 20.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(200, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(584, 75)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "      Settings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SettingsTab1
        '
        Me.SettingsTab1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.SettingsTab1.Controls.Add(Me.TabPage1)
        Me.SettingsTab1.Controls.Add(Me.TabPage2)
        Me.SettingsTab1.Controls.Add(Me.TabPage3)
        Me.SettingsTab1.Controls.Add(Me.TabPage4)
        Me.SettingsTab1.Controls.Add(Me.TabPage5)
        Me.SettingsTab1.Controls.Add(Me.TabPage6)
        Me.SettingsTab1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SettingsTab1.ImageList = Me.ImageList1
        Me.SettingsTab1.ItemSize = New System.Drawing.Size(44, 136)
        Me.SettingsTab1.Location = New System.Drawing.Point(0, 76)
        Me.SettingsTab1.Multiline = True
        Me.SettingsTab1.Name = "SettingsTab1"
        Me.SettingsTab1.SelectedIndex = 0
        Me.SettingsTab1.Size = New System.Drawing.Size(584, 480)
        Me.SettingsTab1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.SettingsTab1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(140, 4)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(440, 472)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dashboard"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox3)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox8)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(440, 472)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 108)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search Engine"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(159, 76)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(86, 23)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.Text = "Wikipedia"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(7, 76)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(54, 23)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "Bing"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(159, 50)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(79, 23)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "Youtube"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(159, 23)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(119, 23)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "Google Images"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(7, 50)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(66, 23)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "Yahoo"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(7, 23)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(71, 23)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Google"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.homepage)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.RadioButton11)
        Me.GroupBox2.Controls.Add(Me.RadioButton12)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(5, 117)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(429, 108)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Home Page"
        '
        'homepage
        '
        Me.homepage.Location = New System.Drawing.Point(106, 73)
        Me.homepage.Name = "homepage"
        Me.homepage.Size = New System.Drawing.Size(229, 25)
        Me.homepage.TabIndex = 1
        Me.homepage.Visible = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(7, 76)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(63, 23)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.Text = "Other"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(7, 50)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(71, 23)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.Text = "Google"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Location = New System.Drawing.Point(7, 23)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "New Tab"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton9)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(5, 231)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(429, 85)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "On Startup"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(7, 50)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(112, 23)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.Text = "New tab page"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(7, 23)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(250, 23)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Restore Pages from previous session"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dpathbrowse)
        Me.GroupBox8.Controls.Add(Me.downloadpathlb)
        Me.GroupBox8.Controls.Add(Me.downloadpath)
        Me.GroupBox8.Controls.Add(Me.CheckBox15)
        Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(5, 322)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(429, 88)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Downloads"
        '
        'dpathbrowse
        '
        Me.dpathbrowse.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.dpathbrowse.CenterImage = False
        Me.dpathbrowse.CornerRadius = 0
        Me.dpathbrowse.HoverBorder = System.Drawing.Color.Silver
        Me.dpathbrowse.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.dpathbrowse.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.dpathbrowse.IsExtension = False
        Me.dpathbrowse.Location = New System.Drawing.Point(292, 58)
        Me.dpathbrowse.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.dpathbrowse.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dpathbrowse.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dpathbrowse.Name = "dpathbrowse"
        Me.dpathbrowse.NormalBorder = System.Drawing.Color.Gainsboro
        Me.dpathbrowse.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.dpathbrowse.NormalColor2 = System.Drawing.SystemColors.Control
        Me.dpathbrowse.ScaleImageDown = True
        Me.dpathbrowse.Size = New System.Drawing.Size(62, 24)
        Me.dpathbrowse.TabIndex = 3
        Me.dpathbrowse.Text = "Browse..."
        Me.dpathbrowse.TextCentered = True
        Me.dpathbrowse.UserPainted = False
        Me.dpathbrowse.UseVisualStyleBackColor = True
        '
        'downloadpathlb
        '
        Me.downloadpathlb.AutoSize = True
        Me.downloadpathlb.Location = New System.Drawing.Point(6, 61)
        Me.downloadpathlb.Name = "downloadpathlb"
        Me.downloadpathlb.Size = New System.Drawing.Size(106, 19)
        Me.downloadpathlb.TabIndex = 2
        Me.downloadpathlb.Text = "Download path:"
        '
        'downloadpath
        '
        Me.downloadpath.BackColor = System.Drawing.Color.White
        Me.downloadpath.Location = New System.Drawing.Point(113, 58)
        Me.downloadpath.Name = "downloadpath"
        Me.downloadpath.ReadOnly = True
        Me.downloadpath.Size = New System.Drawing.Size(173, 25)
        Me.downloadpath.TabIndex = 1
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(7, 22)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(251, 23)
        Me.CheckBox15.TabIndex = 0
        Me.CheckBox15.Text = "Ask for download path on download"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.FlowLayoutPanel2)
        Me.TabPage2.ImageIndex = 4
        Me.TabPage2.Location = New System.Drawing.Point(140, 4)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(440, 472)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Under the Hood"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox6)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox7)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox9)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(440, 472)
        Me.FlowLayoutPanel2.TabIndex = 0
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.CheckBox19)
        Me.GroupBox6.Controls.Add(Me.CheckBox16)
        Me.GroupBox6.Controls.Add(Me.CheckBox13)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(414, 162)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Built-in functions"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Checked = True
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.Location = New System.Drawing.Point(14, 116)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(347, 23)
        Me.CheckBox19.TabIndex = 4
        Me.CheckBox19.Text = "Warn me about insecure websites (RECCOMENDED)"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Location = New System.Drawing.Point(14, 84)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(161, 23)
        Me.CheckBox16.TabIndex = 3
        Me.CheckBox16.Text = "Block popup windows"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(14, 52)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(345, 23)
        Me.CheckBox13.TabIndex = 2
        Me.CheckBox13.Text = "Try to auto-complete my searches using live results."
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(14, 22)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(180, 23)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Enable Saving Passwords"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.emailpassword)
        Me.GroupBox7.Controls.Add(Me.emailaddress)
        Me.GroupBox7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 171)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(414, 112)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Email Data"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(216, 19)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "*YOUR DATA IS NEVER SHARED!*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Email Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Email Address"
        '
        'emailpassword
        '
        Me.emailpassword.Location = New System.Drawing.Point(127, 50)
        Me.emailpassword.Name = "emailpassword"
        Me.emailpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.emailpassword.Size = New System.Drawing.Size(281, 25)
        Me.emailpassword.TabIndex = 1
        '
        'emailaddress
        '
        Me.emailaddress.Location = New System.Drawing.Point(127, 20)
        Me.emailaddress.Name = "emailaddress"
        Me.emailaddress.Size = New System.Drawing.Size(281, 25)
        Me.emailaddress.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.CheckBox1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.masterpassword)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 289)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(414, 75)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Login"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(14, 50)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(261, 23)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Use to view passwords (reccomended)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Master Password:"
        '
        'masterpassword
        '
        Me.masterpassword.Location = New System.Drawing.Point(137, 20)
        Me.masterpassword.Name = "masterpassword"
        Me.masterpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.masterpassword.Size = New System.Drawing.Size(271, 25)
        Me.masterpassword.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.LinkLabel1)
        Me.GroupBox4.Controls.Add(Me.CheckBox14)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 370)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(414, 125)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Privacy"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(196, 85)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(166, 19)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "*Restart to apply changes"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(14, 84)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(153, 23)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.Text = "Enable Do Not Track"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(14, 52)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(265, 23)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Clear Cookies and Cache on Shutdown"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(14, 22)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(108, 23)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "Track History"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.LinkLabel2)
        Me.GroupBox9.Controls.Add(Me.ExButton9)
        Me.GroupBox9.Controls.Add(Me.ExButton8)
        Me.GroupBox9.Controls.Add(Me.ExButton7)
        Me.GroupBox9.Controls.Add(Me.ExButton6)
        Me.GroupBox9.Controls.Add(Me.ExButton5)
        Me.GroupBox9.Controls.Add(Me.RichTextBox1)
        Me.GroupBox9.Controls.Add(Me.ExButton4)
        Me.GroupBox9.Controls.Add(Me.ExButton3)
        Me.GroupBox9.Controls.Add(Me.ExButton2)
        Me.GroupBox9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GroupBox9.Location = New System.Drawing.Point(5, 501)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(414, 165)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "User Agent"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(236, 135)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(166, 19)
        Me.LinkLabel2.TabIndex = 9
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "*Restart to apply changes"
        '
        'ExButton9
        '
        Me.ExButton9.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton9.CenterImage = False
        Me.ExButton9.CornerRadius = 0
        Me.ExButton9.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton9.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton9.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton9.IsExtension = False
        Me.ExButton9.Location = New System.Drawing.Point(308, 109)
        Me.ExButton9.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton9.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton9.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton9.Name = "ExButton9"
        Me.ExButton9.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton9.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton9.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton9.ScaleImageDown = True
        Me.ExButton9.Size = New System.Drawing.Size(94, 23)
        Me.ExButton9.TabIndex = 8
        Me.ExButton9.Text = "Android"
        Me.ExButton9.TextCentered = True
        Me.ExButton9.UserPainted = False
        Me.ExButton9.UseVisualStyleBackColor = True
        '
        'ExButton8
        '
        Me.ExButton8.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton8.CenterImage = False
        Me.ExButton8.CornerRadius = 0
        Me.ExButton8.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton8.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton8.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton8.IsExtension = False
        Me.ExButton8.Location = New System.Drawing.Point(208, 109)
        Me.ExButton8.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton8.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton8.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton8.Name = "ExButton8"
        Me.ExButton8.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton8.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton8.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton8.ScaleImageDown = True
        Me.ExButton8.Size = New System.Drawing.Size(94, 23)
        Me.ExButton8.TabIndex = 7
        Me.ExButton8.Text = "iOS"
        Me.ExButton8.TextCentered = True
        Me.ExButton8.UserPainted = False
        Me.ExButton8.UseVisualStyleBackColor = True
        '
        'ExButton7
        '
        Me.ExButton7.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton7.CenterImage = False
        Me.ExButton7.CornerRadius = 0
        Me.ExButton7.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton7.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton7.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton7.IsExtension = False
        Me.ExButton7.Location = New System.Drawing.Point(308, 80)
        Me.ExButton7.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton7.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton7.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton7.Name = "ExButton7"
        Me.ExButton7.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton7.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton7.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton7.ScaleImageDown = True
        Me.ExButton7.Size = New System.Drawing.Size(94, 23)
        Me.ExButton7.TabIndex = 6
        Me.ExButton7.Text = "Safari"
        Me.ExButton7.TextCentered = True
        Me.ExButton7.UserPainted = False
        Me.ExButton7.UseVisualStyleBackColor = True
        '
        'ExButton6
        '
        Me.ExButton6.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton6.CenterImage = False
        Me.ExButton6.CornerRadius = 0
        Me.ExButton6.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton6.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton6.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton6.IsExtension = False
        Me.ExButton6.Location = New System.Drawing.Point(208, 80)
        Me.ExButton6.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton6.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton6.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton6.Name = "ExButton6"
        Me.ExButton6.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton6.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton6.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton6.ScaleImageDown = True
        Me.ExButton6.Size = New System.Drawing.Size(94, 23)
        Me.ExButton6.TabIndex = 5
        Me.ExButton6.Text = "IE"
        Me.ExButton6.TextCentered = True
        Me.ExButton6.UserPainted = False
        Me.ExButton6.UseVisualStyleBackColor = True
        '
        'ExButton5
        '
        Me.ExButton5.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton5.CenterImage = False
        Me.ExButton5.CornerRadius = 0
        Me.ExButton5.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.IsExtension = False
        Me.ExButton5.Location = New System.Drawing.Point(108, 109)
        Me.ExButton5.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.Name = "ExButton5"
        Me.ExButton5.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton5.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton5.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton5.ScaleImageDown = True
        Me.ExButton5.Size = New System.Drawing.Size(94, 23)
        Me.ExButton5.TabIndex = 4
        Me.ExButton5.Text = "Opera"
        Me.ExButton5.TextCentered = True
        Me.ExButton5.UserPainted = False
        Me.ExButton5.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 8.5!)
        Me.RichTextBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.RichTextBox1.Location = New System.Drawing.Point(7, 22)
        Me.RichTextBox1.Multiline = True
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(395, 52)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = "User agent"
        '
        'ExButton4
        '
        Me.ExButton4.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton4.CenterImage = False
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.IsExtension = False
        Me.ExButton4.Location = New System.Drawing.Point(8, 109)
        Me.ExButton4.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton4.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton4.ScaleImageDown = True
        Me.ExButton4.Size = New System.Drawing.Size(94, 23)
        Me.ExButton4.TabIndex = 2
        Me.ExButton4.Text = "Firefox"
        Me.ExButton4.TextCentered = True
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = True
        '
        'ExButton3
        '
        Me.ExButton3.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton3.CenterImage = False
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.IsExtension = False
        Me.ExButton3.Location = New System.Drawing.Point(108, 80)
        Me.ExButton3.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.ScaleImageDown = True
        Me.ExButton3.Size = New System.Drawing.Size(94, 23)
        Me.ExButton3.TabIndex = 1
        Me.ExButton3.Text = "Chrome"
        Me.ExButton3.TextCentered = True
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'ExButton2
        '
        Me.ExButton2.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton2.CenterImage = False
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.IsExtension = False
        Me.ExButton2.Location = New System.Drawing.Point(8, 80)
        Me.ExButton2.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(94, 23)
        Me.ExButton2.TabIndex = 0
        Me.ExButton2.Text = "MelvaTra"
        Me.ExButton2.TextCentered = True
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.CheckBox5)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(140, 4)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(440, 472)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Paint Job"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Label8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label8.Location = New System.Drawing.Point(11, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(424, 69)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Currently you are using the theme """""
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.Button3.CenterImage = False
        Me.Button3.CornerRadius = 0
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Button3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.Button3.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.IsExtension = False
        Me.Button3.Location = New System.Drawing.Point(16, 404)
        Me.Button3.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.Button3.MouseDownColor1 = System.Drawing.Color.Silver
        Me.Button3.MouseDownColor2 = System.Drawing.Color.Silver
        Me.Button3.Name = "Button3"
        Me.Button3.NormalBorder = System.Drawing.Color.Silver
        Me.Button3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.Button3.ScaleImageDown = True
        Me.Button3.Size = New System.Drawing.Size(191, 44)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "   View Theme Manager"
        Me.Button3.TextCentered = True
        Me.Button3.UserPainted = False
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 89)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(413, 290)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.clearfavicon)
        Me.TabPage4.Controls.Add(Me.cleartheme)
        Me.TabPage4.Controls.Add(Me.clearfavs)
        Me.TabPage4.Controls.Add(Me.clearpass)
        Me.TabPage4.Controls.Add(Me.cleardload)
        Me.TabPage4.Controls.Add(Me.clearcook)
        Me.TabPage4.Controls.Add(Me.clearcache)
        Me.TabPage4.Controls.Add(Me.clearhist)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.dataclear)
        Me.TabPage4.Controls.Add(Me.fav)
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.downloads)
        Me.TabPage4.Controls.Add(Me.history)
        Me.TabPage4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TabPage4.ImageIndex = 1
        Me.TabPage4.Location = New System.Drawing.Point(140, 4)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(440, 472)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Browsing Data"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.Location = New System.Drawing.Point(13, 375)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(424, 41)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "...or view your data here:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(8, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(424, 41)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Done? Hit one of these buttons below:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'clearfavicon
        '
        Me.clearfavicon.AutoSize = True
        Me.clearfavicon.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.clearfavicon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.clearfavicon.Location = New System.Drawing.Point(20, 118)
        Me.clearfavicon.Name = "clearfavicon"
        Me.clearfavicon.Size = New System.Drawing.Size(201, 29)
        Me.clearfavicon.TabIndex = 7
        Me.clearfavicon.Text = "Clear Favicon Cache"
        Me.clearfavicon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.clearfavicon.UseVisualStyleBackColor = True
        '
        'cleartheme
        '
        Me.cleartheme.AutoSize = True
        Me.cleartheme.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cleartheme.Location = New System.Drawing.Point(268, 170)
        Me.cleartheme.Name = "cleartheme"
        Me.cleartheme.Size = New System.Drawing.Size(145, 29)
        Me.cleartheme.TabIndex = 8
        Me.cleartheme.Text = "Clear Themes"
        Me.cleartheme.UseVisualStyleBackColor = True
        '
        'clearfavs
        '
        Me.clearfavs.AutoSize = True
        Me.clearfavs.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.clearfavs.Location = New System.Drawing.Point(258, 118)
        Me.clearfavs.Name = "clearfavs"
        Me.clearfavs.Size = New System.Drawing.Size(155, 29)
        Me.clearfavs.TabIndex = 9
        Me.clearfavs.Text = "Clear Favorites"
        Me.clearfavs.UseVisualStyleBackColor = True
        '
        'clearpass
        '
        Me.clearpass.AutoSize = True
        Me.clearpass.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.clearpass.Location = New System.Drawing.Point(20, 170)
        Me.clearpass.Name = "clearpass"
        Me.clearpass.Size = New System.Drawing.Size(223, 29)
        Me.clearpass.TabIndex = 10
        Me.clearpass.Text = "Clear Saved Passwords"
        Me.clearpass.UseVisualStyleBackColor = True
        '
        'cleardload
        '
        Me.cleardload.AutoSize = True
        Me.cleardload.Checked = True
        Me.cleardload.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cleardload.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.cleardload.Location = New System.Drawing.Point(240, 68)
        Me.cleardload.Name = "cleardload"
        Me.cleardload.Size = New System.Drawing.Size(174, 29)
        Me.cleardload.TabIndex = 11
        Me.cleardload.Text = "Clear Downloads"
        Me.cleardload.UseVisualStyleBackColor = True
        '
        'clearcook
        '
        Me.clearcook.AutoSize = True
        Me.clearcook.Checked = True
        Me.clearcook.CheckState = System.Windows.Forms.CheckState.Checked
        Me.clearcook.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.clearcook.Location = New System.Drawing.Point(20, 68)
        Me.clearcook.Name = "clearcook"
        Me.clearcook.Size = New System.Drawing.Size(146, 29)
        Me.clearcook.TabIndex = 12
        Me.clearcook.Text = "Clear Cookies"
        Me.clearcook.UseVisualStyleBackColor = True
        '
        'clearcache
        '
        Me.clearcache.AutoSize = True
        Me.clearcache.Checked = True
        Me.clearcache.CheckState = System.Windows.Forms.CheckState.Checked
        Me.clearcache.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.clearcache.Location = New System.Drawing.Point(285, 17)
        Me.clearcache.Name = "clearcache"
        Me.clearcache.Size = New System.Drawing.Size(132, 29)
        Me.clearcache.TabIndex = 13
        Me.clearcache.Text = "Clear Cache"
        Me.clearcache.UseVisualStyleBackColor = True
        '
        'clearhist
        '
        Me.clearhist.AutoSize = True
        Me.clearhist.Checked = True
        Me.clearhist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.clearhist.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.clearhist.Location = New System.Drawing.Point(20, 17)
        Me.clearhist.Name = "clearhist"
        Me.clearhist.Size = New System.Drawing.Size(139, 29)
        Me.clearhist.TabIndex = 14
        Me.clearhist.Text = "Clear History"
        Me.clearhist.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.Button2.CenterImage = False
        Me.Button2.CornerRadius = 0
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Button2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Button2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.Button2.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.IsExtension = False
        Me.Button2.Location = New System.Drawing.Point(224, 290)
        Me.Button2.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.Button2.MouseDownColor1 = System.Drawing.Color.Silver
        Me.Button2.MouseDownColor2 = System.Drawing.Color.Silver
        Me.Button2.Name = "Button2"
        Me.Button2.NormalBorder = System.Drawing.Color.Silver
        Me.Button2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.Button2.ScaleImageDown = True
        Me.Button2.Size = New System.Drawing.Size(210, 58)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "                Reset to factory default"
        Me.Button2.TextCentered = True
        Me.Button2.UserPainted = False
        Me.Button2.UseVisualStyleBackColor = True
        '
        'dataclear
        '
        Me.dataclear.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.dataclear.CenterImage = False
        Me.dataclear.CornerRadius = 0
        Me.dataclear.Cursor = System.Windows.Forms.Cursors.Default
        Me.dataclear.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.dataclear.ForeColor = System.Drawing.Color.DodgerBlue
        Me.dataclear.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.dataclear.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.dataclear.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.dataclear.Image = CType(resources.GetObject("dataclear.Image"), System.Drawing.Image)
        Me.dataclear.IsExtension = False
        Me.dataclear.Location = New System.Drawing.Point(8, 290)
        Me.dataclear.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.dataclear.MouseDownColor1 = System.Drawing.Color.Silver
        Me.dataclear.MouseDownColor2 = System.Drawing.Color.Silver
        Me.dataclear.Name = "dataclear"
        Me.dataclear.NormalBorder = System.Drawing.Color.Silver
        Me.dataclear.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.dataclear.NormalColor2 = System.Drawing.SystemColors.Control
        Me.dataclear.ScaleImageDown = True
        Me.dataclear.Size = New System.Drawing.Size(210, 58)
        Me.dataclear.TabIndex = 17
        Me.dataclear.Text = "Clear Data"
        Me.dataclear.TextCentered = True
        Me.dataclear.UserPainted = False
        Me.dataclear.UseVisualStyleBackColor = True
        '
        'fav
        '
        Me.fav.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.fav.CenterImage = False
        Me.fav.CornerRadius = 0
        Me.fav.Cursor = System.Windows.Forms.Cursors.Default
        Me.fav.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.fav.ForeColor = System.Drawing.Color.DodgerBlue
        Me.fav.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.fav.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.fav.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.fav.Image = CType(resources.GetObject("fav.Image"), System.Drawing.Image)
        Me.fav.IsExtension = False
        Me.fav.Location = New System.Drawing.Point(332, 423)
        Me.fav.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.fav.MouseDownColor1 = System.Drawing.Color.Silver
        Me.fav.MouseDownColor2 = System.Drawing.Color.Silver
        Me.fav.Name = "fav"
        Me.fav.NormalBorder = System.Drawing.Color.Silver
        Me.fav.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.fav.NormalColor2 = System.Drawing.SystemColors.Control
        Me.fav.ScaleImageDown = True
        Me.fav.Size = New System.Drawing.Size(105, 32)
        Me.fav.TabIndex = 18
        Me.fav.Text = "      Favorites"
        Me.fav.TextCentered = True
        Me.fav.UserPainted = False
        Me.fav.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.Button4.CenterImage = False
        Me.Button4.CornerRadius = 0
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Button4.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.Button4.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button4.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.IsExtension = False
        Me.Button4.Location = New System.Drawing.Point(114, 423)
        Me.Button4.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.Button4.MouseDownColor1 = System.Drawing.Color.Silver
        Me.Button4.MouseDownColor2 = System.Drawing.Color.Silver
        Me.Button4.Name = "Button4"
        Me.Button4.NormalBorder = System.Drawing.Color.Silver
        Me.Button4.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Button4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.Button4.ScaleImageDown = True
        Me.Button4.Size = New System.Drawing.Size(105, 32)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "       Passwords"
        Me.Button4.TextCentered = True
        Me.Button4.UserPainted = False
        Me.Button4.UseVisualStyleBackColor = True
        '
        'downloads
        '
        Me.downloads.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.downloads.CenterImage = False
        Me.downloads.CornerRadius = 0
        Me.downloads.Cursor = System.Windows.Forms.Cursors.Default
        Me.downloads.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.downloads.ForeColor = System.Drawing.Color.DodgerBlue
        Me.downloads.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.downloads.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.downloads.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.downloads.Image = CType(resources.GetObject("downloads.Image"), System.Drawing.Image)
        Me.downloads.IsExtension = False
        Me.downloads.Location = New System.Drawing.Point(225, 423)
        Me.downloads.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.downloads.MouseDownColor1 = System.Drawing.Color.Silver
        Me.downloads.MouseDownColor2 = System.Drawing.Color.Silver
        Me.downloads.Name = "downloads"
        Me.downloads.NormalBorder = System.Drawing.Color.Silver
        Me.downloads.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.downloads.NormalColor2 = System.Drawing.SystemColors.Control
        Me.downloads.ScaleImageDown = True
        Me.downloads.Size = New System.Drawing.Size(105, 32)
        Me.downloads.TabIndex = 6
        Me.downloads.Text = "       Downloads"
        Me.downloads.TextCentered = True
        Me.downloads.UserPainted = False
        Me.downloads.UseVisualStyleBackColor = True
        '
        'history
        '
        Me.history.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.history.CenterImage = False
        Me.history.CornerRadius = 0
        Me.history.Cursor = System.Windows.Forms.Cursors.Default
        Me.history.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.history.ForeColor = System.Drawing.Color.DodgerBlue
        Me.history.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.history.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.history.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.history.Image = CType(resources.GetObject("history.Image"), System.Drawing.Image)
        Me.history.IsExtension = False
        Me.history.Location = New System.Drawing.Point(3, 423)
        Me.history.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.history.MouseDownColor1 = System.Drawing.Color.Silver
        Me.history.MouseDownColor2 = System.Drawing.Color.Silver
        Me.history.Name = "history"
        Me.history.NormalBorder = System.Drawing.Color.Silver
        Me.history.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.history.NormalColor2 = System.Drawing.SystemColors.Control
        Me.history.ScaleImageDown = True
        Me.history.Size = New System.Drawing.Size(105, 32)
        Me.history.TabIndex = 5
        Me.history.Text = "   History"
        Me.history.TextCentered = True
        Me.history.UserPainted = False
        Me.history.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.CheckBox17)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(140, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(440, 472)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Backseat Drivers"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Location = New System.Drawing.Point(10, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(424, 97)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Extension APIs"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 12.5!)
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(11, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(424, 211)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.CheckBox17.Location = New System.Drawing.Point(121, 369)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(215, 29)
        Me.CheckBox17.TabIndex = 2
        Me.CheckBox17.Text = "Enable Extension APIs"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(140, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(440, 472)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Top Sites"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox5.Location = New System.Drawing.Point(213, 418)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(211, 19)
        Me.CheckBox5.TabIndex = 22
        Me.CheckBox5.Text = "Use theme image as window frame"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 554)
        Me.Controls.Add(Me.SettingsTab1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Settings"
        Me.Text = "Settings"
        Me.SettingsTab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents clearfavicon As System.Windows.Forms.CheckBox
    Friend WithEvents cleartheme As System.Windows.Forms.CheckBox
    Friend WithEvents clearfavs As System.Windows.Forms.CheckBox
    Friend WithEvents clearpass As System.Windows.Forms.CheckBox
    Friend WithEvents cleardload As System.Windows.Forms.CheckBox
    Friend WithEvents clearcook As System.Windows.Forms.CheckBox
    Friend WithEvents clearcache As System.Windows.Forms.CheckBox
    Friend WithEvents clearhist As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As LanneVan.ExButton
    Friend WithEvents dataclear As LanneVan.ExButton
    Friend WithEvents fav As LanneVan.ExButton
    Friend WithEvents Button4 As LanneVan.ExButton
    Friend WithEvents downloads As LanneVan.ExButton
    Friend WithEvents history As LanneVan.ExButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button3 As LanneVan.ExButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents emailpassword As System.Windows.Forms.TextBox
    Friend WithEvents emailaddress As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents masterpassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ExButton9 As LanneVan.ExButton
    Friend WithEvents ExButton8 As LanneVan.ExButton
    Friend WithEvents ExButton7 As LanneVan.ExButton
    Friend WithEvents ExButton6 As LanneVan.ExButton
    Friend WithEvents ExButton5 As LanneVan.ExButton
    Friend WithEvents RichTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ExButton4 As LanneVan.ExButton
    Friend WithEvents ExButton3 As LanneVan.ExButton
    Friend WithEvents ExButton2 As LanneVan.ExButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents homepage As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents dpathbrowse As LanneVan.ExButton
    Friend WithEvents downloadpathlb As System.Windows.Forms.Label
    Friend WithEvents downloadpath As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsTab1 As LanneVan.SettingsTab
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox

End Class
