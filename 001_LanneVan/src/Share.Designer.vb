<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Share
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Share))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.CustomToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New LanneVan.SettingsTab()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.changeadd = New LanneVan.ExButton()
        Me.send = New LanneVan.ExButton()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.attach = New LanneVan.ExButton()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.printimg = New LanneVan.ExButton()
        Me.sendimg = New LanneVan.ExButton()
        Me.saveimg = New LanneVan.ExButton()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.print = New LanneVan.ExButton()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.removeatt = New LanneVan.ExButton()
        Me.removeto = New LanneVan.ExButton()
        Me.addto = New LanneVan.ExButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.linkedin = New LanneVan.ExButton()
        Me.googleplus = New LanneVan.ExButton()
        Me.twitter = New LanneVan.ExButton()
        Me.fb = New LanneVan.ExButton()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "mail2.png")
        Me.ImageList1.Images.SetKeyName(1, "image.png")
        Me.ImageList1.Images.SetKeyName(2, "print.png")
        Me.ImageList1.Images.SetKeyName(3, "share.png")
        '
        'PrintDocument1
        '
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.ItemSize = New System.Drawing.Size(44, 136)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(584, 461)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage6.Controls.Add(Me.changeadd)
        Me.TabPage6.Controls.Add(Me.send)
        Me.TabPage6.Controls.Add(Me.removeatt)
        Me.TabPage6.Controls.Add(Me.removeto)
        Me.TabPage6.Controls.Add(Me.addto)
        Me.TabPage6.Controls.Add(Me.ListBox2)
        Me.TabPage6.Controls.Add(Me.ListBox1)
        Me.TabPage6.Controls.Add(Me.CheckBox1)
        Me.TabPage6.Controls.Add(Me.attach)
        Me.TabPage6.Controls.Add(Me.RichTextBox1)
        Me.TabPage6.Controls.Add(Me.Label4)
        Me.TabPage6.Controls.Add(Me.TextBox3)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.TextBox1)
        Me.TabPage6.ImageIndex = 0
        Me.TabPage6.Location = New System.Drawing.Point(140, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(440, 453)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Email"
        '
        'changeadd
        '
        Me.changeadd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.changeadd.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.changeadd.CenterImage = False
        Me.changeadd.CornerRadius = 0
        Me.changeadd.HoverBorder = System.Drawing.SystemColors.Highlight
        Me.changeadd.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.changeadd.HoverColor2 = System.Drawing.SystemColors.Control
        Me.changeadd.IsExtension = False
        Me.changeadd.Location = New System.Drawing.Point(360, 8)
        Me.changeadd.MouseDownBorder = System.Drawing.SystemColors.Highlight
        Me.changeadd.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.changeadd.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.changeadd.Name = "changeadd"
        Me.changeadd.NormalBorder = System.Drawing.SystemColors.Highlight
        Me.changeadd.NormalColor1 = System.Drawing.SystemColors.Control
        Me.changeadd.NormalColor2 = System.Drawing.SystemColors.Control
        Me.changeadd.ScaleImageDown = True
        Me.changeadd.Size = New System.Drawing.Size(72, 25)
        Me.changeadd.TabIndex = 24
        Me.changeadd.Text = "Change"
        Me.changeadd.TextCentered = True
        Me.changeadd.UserPainted = False
        Me.changeadd.UseVisualStyleBackColor = True
        '
        'send
        '
        Me.send.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.send.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.send.CenterImage = False
        Me.send.CornerRadius = 0
        Me.send.Cursor = System.Windows.Forms.Cursors.Hand
        Me.send.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.send.ForeColor = System.Drawing.Color.White
        Me.send.HoverBorder = System.Drawing.Color.Transparent
        Me.send.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.send.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.send.IsExtension = False
        Me.send.Location = New System.Drawing.Point(12, 406)
        Me.send.MouseDownBorder = System.Drawing.Color.Transparent
        Me.send.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.send.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.send.Name = "send"
        Me.send.NormalBorder = System.Drawing.Color.Transparent
        Me.send.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.send.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.send.ScaleImageDown = True
        Me.send.Size = New System.Drawing.Size(420, 41)
        Me.send.TabIndex = 23
        Me.send.Text = "Send Message"
        Me.send.TextCentered = True
        Me.send.UserPainted = False
        Me.send.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 20
        Me.ListBox2.Location = New System.Drawing.Point(166, 118)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(237, 24)
        Me.ListBox2.TabIndex = 21
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(91, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(283, 24)
        Me.ListBox1.TabIndex = 21
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(303, 383)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(129, 21)
        Me.CheckBox1.TabIndex = 20
        Me.CheckBox1.Text = "Format as HTML?"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'attach
        '
        Me.attach.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.attach.CenterImage = False
        Me.attach.CornerRadius = 0
        Me.attach.Cursor = System.Windows.Forms.Cursors.Hand
        Me.attach.ForeColor = System.Drawing.Color.White
        Me.attach.HoverBorder = System.Drawing.Color.Transparent
        Me.attach.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.attach.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.attach.IsExtension = False
        Me.attach.Location = New System.Drawing.Point(13, 118)
        Me.attach.MouseDownBorder = System.Drawing.Color.Transparent
        Me.attach.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.attach.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.attach.Name = "attach"
        Me.attach.NormalBorder = System.Drawing.Color.Transparent
        Me.attach.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.attach.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.attach.ScaleImageDown = True
        Me.attach.Size = New System.Drawing.Size(147, 24)
        Me.attach.TabIndex = 18
        Me.attach.Text = "Attach File"
        Me.attach.TextCentered = True
        Me.attach.UserPainted = False
        Me.attach.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 149)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(419, 229)
        Me.RichTextBox1.TabIndex = 16
        Me.RichTextBox1.Text = "(Enter Your Message Here)"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(8, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 24)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Subject:"
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TextBox3.Location = New System.Drawing.Point(90, 70)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(342, 25)
        Me.TextBox3.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(9, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 24)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "To:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(9, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 24)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "From:"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TextBox1.Location = New System.Drawing.Point(90, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(263, 25)
        Me.TextBox1.TabIndex = 10
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage7.Controls.Add(Me.printimg)
        Me.TabPage7.Controls.Add(Me.sendimg)
        Me.TabPage7.Controls.Add(Me.saveimg)
        Me.TabPage7.Controls.Add(Me.PictureBox1)
        Me.TabPage7.ImageIndex = 1
        Me.TabPage7.Location = New System.Drawing.Point(140, 4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(440, 453)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Screenshot"
        '
        'printimg
        '
        Me.printimg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.printimg.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.printimg.CenterImage = False
        Me.printimg.CornerRadius = 0
        Me.printimg.Cursor = System.Windows.Forms.Cursors.Default
        Me.printimg.ForeColor = System.Drawing.Color.DodgerBlue
        Me.printimg.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.printimg.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.printimg.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.printimg.IsExtension = False
        Me.printimg.Location = New System.Drawing.Point(186, 408)
        Me.printimg.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.printimg.MouseDownColor1 = System.Drawing.Color.Silver
        Me.printimg.MouseDownColor2 = System.Drawing.Color.Silver
        Me.printimg.Name = "printimg"
        Me.printimg.NormalBorder = System.Drawing.Color.Silver
        Me.printimg.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.printimg.NormalColor2 = System.Drawing.SystemColors.Control
        Me.printimg.ScaleImageDown = True
        Me.printimg.Size = New System.Drawing.Size(121, 39)
        Me.printimg.TabIndex = 27
        Me.printimg.Text = "Print screenshot"
        Me.printimg.TextCentered = True
        Me.printimg.UserPainted = False
        Me.printimg.UseVisualStyleBackColor = True
        '
        'sendimg
        '
        Me.sendimg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sendimg.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.sendimg.CenterImage = False
        Me.sendimg.CornerRadius = 0
        Me.sendimg.Cursor = System.Windows.Forms.Cursors.Default
        Me.sendimg.ForeColor = System.Drawing.Color.DodgerBlue
        Me.sendimg.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.sendimg.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.sendimg.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.sendimg.IsExtension = False
        Me.sendimg.Location = New System.Drawing.Point(313, 408)
        Me.sendimg.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.sendimg.MouseDownColor1 = System.Drawing.Color.Silver
        Me.sendimg.MouseDownColor2 = System.Drawing.Color.Silver
        Me.sendimg.Name = "sendimg"
        Me.sendimg.NormalBorder = System.Drawing.Color.Silver
        Me.sendimg.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.sendimg.NormalColor2 = System.Drawing.SystemColors.Control
        Me.sendimg.ScaleImageDown = True
        Me.sendimg.Size = New System.Drawing.Size(121, 39)
        Me.sendimg.TabIndex = 26
        Me.sendimg.Text = "Send in Email"
        Me.sendimg.TextCentered = True
        Me.sendimg.UserPainted = False
        Me.sendimg.UseVisualStyleBackColor = True
        '
        'saveimg
        '
        Me.saveimg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveimg.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.saveimg.CenterImage = False
        Me.saveimg.CornerRadius = 0
        Me.saveimg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.saveimg.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.saveimg.ForeColor = System.Drawing.Color.White
        Me.saveimg.HoverBorder = System.Drawing.Color.Transparent
        Me.saveimg.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.saveimg.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.saveimg.IsExtension = False
        Me.saveimg.Location = New System.Drawing.Point(7, 408)
        Me.saveimg.MouseDownBorder = System.Drawing.Color.Transparent
        Me.saveimg.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.saveimg.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.saveimg.Name = "saveimg"
        Me.saveimg.NormalBorder = System.Drawing.Color.Transparent
        Me.saveimg.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.saveimg.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.saveimg.ScaleImageDown = True
        Me.saveimg.Size = New System.Drawing.Size(121, 39)
        Me.saveimg.TabIndex = 25
        Me.saveimg.Text = "Save Image"
        Me.saveimg.TextCentered = True
        Me.saveimg.UserPainted = False
        Me.saveimg.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage8.Controls.Add(Me.print)
        Me.TabPage8.Controls.Add(Me.PictureBox2)
        Me.TabPage8.ImageIndex = 2
        Me.TabPage8.Location = New System.Drawing.Point(140, 4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(440, 453)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Print"
        '
        'print
        '
        Me.print.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.print.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.print.CenterImage = False
        Me.print.CornerRadius = 0
        Me.print.Cursor = System.Windows.Forms.Cursors.Hand
        Me.print.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.print.ForeColor = System.Drawing.Color.White
        Me.print.HoverBorder = System.Drawing.Color.Transparent
        Me.print.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.print.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.print.IsExtension = False
        Me.print.Location = New System.Drawing.Point(311, 406)
        Me.print.MouseDownBorder = System.Drawing.Color.Transparent
        Me.print.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.print.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.print.Name = "print"
        Me.print.NormalBorder = System.Drawing.Color.Transparent
        Me.print.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.print.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.print.ScaleImageDown = True
        Me.print.Size = New System.Drawing.Size(121, 39)
        Me.print.TabIndex = 28
        Me.print.Text = "Print Webpage"
        Me.print.TextCentered = True
        Me.print.UserPainted = False
        Me.print.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.linkedin)
        Me.TabPage1.Controls.Add(Me.googleplus)
        Me.TabPage1.Controls.Add(Me.twitter)
        Me.TabPage1.Controls.Add(Me.fb)
        Me.TabPage1.ImageIndex = 3
        Me.TabPage1.Location = New System.Drawing.Point(140, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(440, 453)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Social media"
        '
        'removeatt
        '
        Me.removeatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeatt.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.removeatt.CenterImage = False
        Me.removeatt.CornerRadius = 0
        Me.removeatt.HoverBorder = System.Drawing.Color.Red
        Me.removeatt.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.removeatt.HoverColor2 = System.Drawing.SystemColors.Control
        Me.removeatt.Image = My.Resources.Resources.close
        Me.removeatt.IsExtension = False
        Me.removeatt.Location = New System.Drawing.Point(409, 119)
        Me.removeatt.MouseDownBorder = System.Drawing.Color.Red
        Me.removeatt.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.removeatt.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.removeatt.Name = "removeatt"
        Me.removeatt.NormalBorder = System.Drawing.Color.Red
        Me.removeatt.NormalColor1 = System.Drawing.SystemColors.Control
        Me.removeatt.NormalColor2 = System.Drawing.SystemColors.Control
        Me.removeatt.ScaleImageDown = True
        Me.removeatt.Size = New System.Drawing.Size(23, 23)
        Me.removeatt.TabIndex = 22
        Me.removeatt.TextCentered = True
        Me.CustomToolTip1.SetToolTip(Me.removeatt, "Remove the selected attachment")
        Me.removeatt.UserPainted = False
        Me.removeatt.UseVisualStyleBackColor = True
        '
        'removeto
        '
        Me.removeto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.removeto.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.removeto.CenterImage = False
        Me.removeto.CornerRadius = 0
        Me.removeto.HoverBorder = System.Drawing.Color.Red
        Me.removeto.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.removeto.HoverColor2 = System.Drawing.SystemColors.Control
        Me.removeto.Image = My.Resources.Resources.close
        Me.removeto.IsExtension = False
        Me.removeto.Location = New System.Drawing.Point(409, 40)
        Me.removeto.MouseDownBorder = System.Drawing.Color.Red
        Me.removeto.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.removeto.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.removeto.Name = "removeto"
        Me.removeto.NormalBorder = System.Drawing.Color.Red
        Me.removeto.NormalColor1 = System.Drawing.SystemColors.Control
        Me.removeto.NormalColor2 = System.Drawing.SystemColors.Control
        Me.removeto.ScaleImageDown = True
        Me.removeto.Size = New System.Drawing.Size(23, 23)
        Me.removeto.TabIndex = 22
        Me.removeto.TextCentered = True
        Me.CustomToolTip1.SetToolTip(Me.removeto, "Remove the selected recipient of your message")
        Me.removeto.UserPainted = False
        Me.removeto.UseVisualStyleBackColor = True
        '
        'addto
        '
        Me.addto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addto.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.addto.CenterImage = False
        Me.addto.CornerRadius = 0
        Me.addto.HoverBorder = System.Drawing.SystemColors.Highlight
        Me.addto.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.addto.HoverColor2 = System.Drawing.SystemColors.Control
        Me.addto.Image = CType(resources.GetObject("addto.Image"), System.Drawing.Image)
        Me.addto.IsExtension = False
        Me.addto.Location = New System.Drawing.Point(380, 40)
        Me.addto.MouseDownBorder = System.Drawing.SystemColors.Highlight
        Me.addto.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.addto.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.addto.Name = "addto"
        Me.addto.NormalBorder = System.Drawing.SystemColors.Highlight
        Me.addto.NormalColor1 = System.Drawing.SystemColors.Control
        Me.addto.NormalColor2 = System.Drawing.SystemColors.Control
        Me.addto.ScaleImageDown = True
        Me.addto.Size = New System.Drawing.Size(23, 23)
        Me.addto.TabIndex = 22
        Me.addto.TextCentered = True
        Me.CustomToolTip1.SetToolTip(Me.addto, "Add a recipient of your message")
        Me.addto.UserPainted = False
        Me.addto.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(427, 349)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(427, 349)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'linkedin
        '
        Me.linkedin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linkedin.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.linkedin.CenterImage = False
        Me.linkedin.CornerRadius = 0
        Me.linkedin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linkedin.ForeColor = System.Drawing.Color.White
        Me.linkedin.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.linkedin.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.linkedin.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.linkedin.Image = My.Resources.Resources.linkedin
        Me.linkedin.IsExtension = False
        Me.linkedin.Location = New System.Drawing.Point(101, 280)
        Me.linkedin.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.linkedin.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.linkedin.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.linkedin.Name = "linkedin"
        Me.linkedin.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.linkedin.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.linkedin.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.linkedin.ScaleImageDown = True
        Me.linkedin.Size = New System.Drawing.Size(242, 39)
        Me.linkedin.TabIndex = 31
        Me.linkedin.Text = "LinkedIn"
        Me.linkedin.TextCentered = True
        Me.linkedin.UserPainted = False
        Me.linkedin.UseVisualStyleBackColor = True
        '
        'googleplus
        '
        Me.googleplus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.googleplus.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.googleplus.CenterImage = False
        Me.googleplus.CornerRadius = 0
        Me.googleplus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.googleplus.ForeColor = System.Drawing.Color.White
        Me.googleplus.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.googleplus.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.googleplus.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.googleplus.Image = My.Resources.Resources.google_plus
        Me.googleplus.IsExtension = False
        Me.googleplus.Location = New System.Drawing.Point(101, 235)
        Me.googleplus.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.googleplus.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.googleplus.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.googleplus.Name = "googleplus"
        Me.googleplus.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.googleplus.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.googleplus.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.googleplus.ScaleImageDown = True
        Me.googleplus.Size = New System.Drawing.Size(242, 39)
        Me.googleplus.TabIndex = 30
        Me.googleplus.Text = "Google+"
        Me.googleplus.TextCentered = True
        Me.googleplus.UserPainted = False
        Me.googleplus.UseVisualStyleBackColor = True
        '
        'twitter
        '
        Me.twitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.twitter.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.twitter.CenterImage = False
        Me.twitter.CornerRadius = 0
        Me.twitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.twitter.ForeColor = System.Drawing.Color.White
        Me.twitter.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.twitter.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.twitter.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.twitter.Image = My.Resources.Resources.twitter
        Me.twitter.IsExtension = False
        Me.twitter.Location = New System.Drawing.Point(101, 190)
        Me.twitter.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.twitter.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.twitter.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.twitter.Name = "twitter"
        Me.twitter.NormalBorder = System.Drawing.Color.DeepSkyBlue
        Me.twitter.NormalColor1 = System.Drawing.Color.DeepSkyBlue
        Me.twitter.NormalColor2 = System.Drawing.Color.DeepSkyBlue
        Me.twitter.ScaleImageDown = True
        Me.twitter.Size = New System.Drawing.Size(242, 39)
        Me.twitter.TabIndex = 29
        Me.twitter.Text = "Twitter"
        Me.twitter.TextCentered = True
        Me.twitter.UserPainted = False
        Me.twitter.UseVisualStyleBackColor = True
        '
        'fb
        '
        Me.fb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fb.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.fb.CenterImage = False
        Me.fb.CornerRadius = 0
        Me.fb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fb.ForeColor = System.Drawing.Color.White
        Me.fb.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.fb.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.fb.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.fb.Image = My.Resources.Resources.facebook
        Me.fb.IsExtension = False
        Me.fb.Location = New System.Drawing.Point(101, 145)
        Me.fb.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.fb.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.fb.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.fb.Name = "fb"
        Me.fb.NormalBorder = System.Drawing.Color.SteelBlue
        Me.fb.NormalColor1 = System.Drawing.Color.SteelBlue
        Me.fb.NormalColor2 = System.Drawing.Color.SteelBlue
        Me.fb.ScaleImageDown = True
        Me.fb.Size = New System.Drawing.Size(242, 39)
        Me.fb.TabIndex = 28
        Me.fb.Text = "Facebook"
        Me.fb.TextCentered = True
        Me.fb.UserPainted = False
        Me.fb.UseVisualStyleBackColor = True
        '
        'Share
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(584, 461)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 500)
        Me.Name = "Share"
        Me.Text = "Share"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CustomToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As SettingsTab
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents changeadd As LanneVan.ExButton
    Friend WithEvents send As LanneVan.ExButton
    Friend WithEvents removeatt As LanneVan.ExButton
    Friend WithEvents removeto As LanneVan.ExButton
    Friend WithEvents addto As LanneVan.ExButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents attach As LanneVan.ExButton
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents sendimg As LanneVan.ExButton
    Friend WithEvents saveimg As LanneVan.ExButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents print As LanneVan.ExButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents printimg As LanneVan.ExButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents fb As LanneVan.ExButton
    Friend WithEvents twitter As LanneVan.ExButton
    Friend WithEvents googleplus As LanneVan.ExButton
    Friend WithEvents linkedin As LanneVan.ExButton
End Class
