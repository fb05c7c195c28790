<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DevTools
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DevTools))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ROOT NODE")
        Dim WebPreferences1 As Awesomium.Core.WebPreferences = New Awesomium.Core.WebPreferences(True)
        Me.CurrentURL = New System.Windows.Forms.Label()
        Me.Stayontop = New System.Windows.Forms.CheckBox()
        Me.InspectPanel = New System.Windows.Forms.Panel()
        Me.Inspector = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.ConsoleTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ConsolePanel = New LanneVan.Panel()
        Me.ConsoleLV = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ConsoleTXTConatiner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ConsoleTXT = New System.Windows.Forms.TextBox()
        Me.CookiePanel = New LanneVan.Panel()
        Me.CookieContainer = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ImagePanel = New LanneVan.Panel()
        Me.ExButton4 = New LanneVan.ExButton()
        Me.ExButton3 = New LanneVan.ExButton()
        Me.ImagePB = New System.Windows.Forms.PictureBox()
        Me.ImageLB = New System.Windows.Forms.ListBox()
        Me.LinksPanel = New LanneVan.Panel()
        Me.ExButton2 = New LanneVan.ExButton()
        Me.LinkLB = New System.Windows.Forms.ListBox()
        Me.WebSessionProvider1 = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.DOMbtn = New LanneVan.ExButton()
        Me.ExButton1 = New LanneVan.ExButton()
        Me.Title = New System.Windows.Forms.Label()
        Me.ConsoleBtn = New LanneVan.ExButton()
        Me.CookieBtn = New LanneVan.ExButton()
        Me.ImgButton = New LanneVan.ExButton()
        Me.LinksBtn = New LanneVan.ExButton()
        Me.InspectorBtn = New LanneVan.ExButton()
        Me.dompanel = New System.Windows.Forms.Panel()
        Me.InspectPanel.SuspendLayout()
        Me.ConsolePanel.SuspendLayout()
        Me.ConsoleTXTConatiner.SuspendLayout()
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.CookiePanel.SuspendLayout()
        Me.ImagePanel.SuspendLayout()
        CType(Me.ImagePB,System.ComponentModel.ISupportInitialize).BeginInit
        Me.LinksPanel.SuspendLayout()
        Me.dompanel.SuspendLayout()
        Me.SuspendLayout
        '
        'CurrentURL
        '
        Me.CurrentURL.BackColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.CurrentURL.Dock = System.Windows.Forms.DockStyle.Top
        Me.CurrentURL.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.CurrentURL.ForeColor = System.Drawing.Color.White
        Me.CurrentURL.Location = New System.Drawing.Point(0, 47)
        Me.CurrentURL.Name = "CurrentURL"
        Me.CurrentURL.Size = New System.Drawing.Size(906, 32)
        Me.CurrentURL.TabIndex = 1
        Me.CurrentURL.Text = "www.google.com"
        Me.CurrentURL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stayontop
        '
        Me.Stayontop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Stayontop.AutoSize = true
        Me.Stayontop.BackColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.Stayontop.ForeColor = System.Drawing.Color.White
        Me.Stayontop.Location = New System.Drawing.Point(822, 27)
        Me.Stayontop.Name = "Stayontop"
        Me.Stayontop.Size = New System.Drawing.Size(80, 17)
        Me.Stayontop.TabIndex = 10
        Me.Stayontop.Text = "Stay on top"
        Me.Stayontop.UseVisualStyleBackColor = false
        '
        'InspectPanel
        '
        Me.InspectPanel.Controls.Add(Me.Inspector)
        Me.InspectPanel.Location = New System.Drawing.Point(12, 153)
        Me.InspectPanel.Name = "InspectPanel"
        Me.InspectPanel.Size = New System.Drawing.Size(232, 118)
        Me.InspectPanel.TabIndex = 17
        '
        'Inspector
        '
        Me.Inspector.BackColor = System.Drawing.Color.Black
        Me.Inspector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Inspector.Location = New System.Drawing.Point(0, 0)
        Me.Inspector.NavigationInfo = Awesomium.Core.NavigationInfo.None
        Me.Inspector.Size = New System.Drawing.Size(232, 118)
        Me.Inspector.Source = New System.Uri("http://127.0.0.1:9330/", System.UriKind.Absolute)
        Me.Inspector.TabIndex = 0
        '
        'ConsoleTimer
        '
        Me.ConsoleTimer.Enabled = true
        Me.ConsoleTimer.Interval = 1000
        '
        'ConsolePanel
        '
        Me.ConsolePanel.BackColor = System.Drawing.Color.Black
        Me.ConsolePanel.Controls.Add(Me.ConsoleLV)
        Me.ConsolePanel.Controls.Add(Me.ConsoleTXTConatiner)
        Me.ConsolePanel.Location = New System.Drawing.Point(418, 300)
        Me.ConsolePanel.Name = "ConsolePanel"
        Me.ConsolePanel.Size = New System.Drawing.Size(337, 226)
        Me.ConsolePanel.TabIndex = 20
        '
        'ConsoleLV
        '
        Me.ConsoleLV.BackColor = System.Drawing.Color.Black
        Me.ConsoleLV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsoleLV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ConsoleLV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConsoleLV.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.ConsoleLV.ForeColor = System.Drawing.Color.LimeGreen
        Me.ConsoleLV.FullRowSelect = true
        Me.ConsoleLV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ConsoleLV.Location = New System.Drawing.Point(0, 0)
        Me.ConsoleLV.MultiSelect = false
        Me.ConsoleLV.Name = "ConsoleLV"
        Me.ConsoleLV.ShowItemToolTips = true
        Me.ConsoleLV.Size = New System.Drawing.Size(337, 200)
        Me.ConsoleLV.TabIndex = 4
        Me.ConsoleLV.UseCompatibleStateImageBehavior = false
        Me.ConsoleLV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Message"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Source"
        '
        'ConsoleTXTConatiner
        '
        Me.ConsoleTXTConatiner.BackColor = System.Drawing.Color.White
        Me.ConsoleTXTConatiner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ConsoleTXTConatiner.Controls.Add(Me.PictureBox1)
        Me.ConsoleTXTConatiner.Controls.Add(Me.ConsoleTXT)
        Me.ConsoleTXTConatiner.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ConsoleTXTConatiner.Location = New System.Drawing.Point(0, 200)
        Me.ConsoleTXTConatiner.Name = "ConsoleTXTConatiner"
        Me.ConsoleTXTConatiner.Size = New System.Drawing.Size(337, 26)
        Me.ConsoleTXTConatiner.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.console_arrow
        Me.PictureBox1.Location = New System.Drawing.Point(2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = false
        '
        'ConsoleTXT
        '
        Me.ConsoleTXT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right)),System.Windows.Forms.AnchorStyles)
        Me.ConsoleTXT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsoleTXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!)
        Me.ConsoleTXT.Location = New System.Drawing.Point(18, 3)
        Me.ConsoleTXT.Name = "ConsoleTXT"
        Me.ConsoleTXT.Size = New System.Drawing.Size(314, 16)
        Me.ConsoleTXT.TabIndex = 0
        '
        'CookiePanel
        '
        Me.CookiePanel.Controls.Add(Me.CookieContainer)
        Me.CookiePanel.Location = New System.Drawing.Point(512, 153)
        Me.CookiePanel.Name = "CookiePanel"
        Me.CookiePanel.Size = New System.Drawing.Size(243, 118)
        Me.CookiePanel.TabIndex = 19
        '
        'CookieContainer
        '
        Me.CookieContainer.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.CookieContainer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.CookieContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CookieContainer.FullRowSelect = true
        Me.CookieContainer.GridLines = true
        Me.CookieContainer.HoverSelection = true
        Me.CookieContainer.Location = New System.Drawing.Point(0, 0)
        Me.CookieContainer.Name = "CookieContainer"
        Me.CookieContainer.Size = New System.Drawing.Size(243, 118)
        Me.CookieContainer.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.CookieContainer.TabIndex = 0
        Me.CookieContainer.UseCompatibleStateImageBehavior = false
        Me.CookieContainer.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Value"
        '
        'ImagePanel
        '
        Me.ImagePanel.Controls.Add(Me.ExButton4)
        Me.ImagePanel.Controls.Add(Me.ExButton3)
        Me.ImagePanel.Controls.Add(Me.ImagePB)
        Me.ImagePanel.Controls.Add(Me.ImageLB)
        Me.ImagePanel.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ImagePanel.Location = New System.Drawing.Point(12, 330)
        Me.ImagePanel.Name = "ImagePanel"
        Me.ImagePanel.Size = New System.Drawing.Size(379, 196)
        Me.ImagePanel.TabIndex = 19
        '
        'ExButton4
        '
        Me.ExButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ExButton4.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton4.CenterImage = false
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer))
        Me.ExButton4.Image = My.Resources.Resources._exit
        Me.ExButton4.IsExtension = false
        Me.ExButton4.Location = New System.Drawing.Point(347, 55)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer))
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton4.NormalColor1 = System.Drawing.SystemColors.Control
        Me.ExButton4.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton4.ScaleImageDown = true
        Me.ExButton4.Size = New System.Drawing.Size(28, 28)
        Me.ExButton4.TabIndex = 3
        Me.ExButton4.TextCentered = true
        Me.ExButton4.UserPainted = false
        Me.ExButton4.UseVisualStyleBackColor = true
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ExButton3.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton3.CenterImage = false
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer))
        Me.ExButton3.Image = My.Resources.Resources.save
        Me.ExButton3.IsExtension = false
        Me.ExButton3.Location = New System.Drawing.Point(348, 8)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer), CType(CType(248,Byte),Integer))
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton3.NormalColor1 = System.Drawing.SystemColors.Control
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.ScaleImageDown = true
        Me.ExButton3.Size = New System.Drawing.Size(28, 28)
        Me.ExButton3.TabIndex = 2
        Me.ExButton3.TextCentered = true
        Me.ExButton3.UserPainted = false
        Me.ExButton3.UseVisualStyleBackColor = true
        '
        'ImagePB
        '
        Me.ImagePB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ImagePB.Image = My.Resources.Resources.image
        Me.ImagePB.Location = New System.Drawing.Point(4, 4)
        Me.ImagePB.Name = "ImagePB"
        Me.ImagePB.Size = New System.Drawing.Size(340, 80)
        Me.ImagePB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImagePB.TabIndex = 0
        Me.ImagePB.TabStop = false
        '
        'ImageLB
        '
        Me.ImageLB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ImageLB.FormattingEnabled = true
        Me.ImageLB.IntegralHeight = false
        Me.ImageLB.Location = New System.Drawing.Point(4, 90)
        Me.ImageLB.Name = "ImageLB"
        Me.ImageLB.Size = New System.Drawing.Size(372, 103)
        Me.ImageLB.TabIndex = 1
        '
        'LinksPanel
        '
        Me.LinksPanel.Controls.Add(Me.ExButton2)
        Me.LinksPanel.Controls.Add(Me.LinkLB)
        Me.LinksPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LinksPanel.Location = New System.Drawing.Point(263, 153)
        Me.LinksPanel.Name = "LinksPanel"
        Me.LinksPanel.Size = New System.Drawing.Size(243, 118)
        Me.LinksPanel.TabIndex = 18
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ExButton2.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton2.CenterImage = false
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!)
        Me.ExButton2.ForeColor = System.Drawing.Color.White
        Me.ExButton2.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton2.HoverColor1 = System.Drawing.SystemColors.Highlight
        Me.ExButton2.HoverColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.IsExtension = false
        Me.ExButton2.Location = New System.Drawing.Point(138, 88)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton2.MouseDownColor1 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.MouseDownColor2 = System.Drawing.SystemColors.HotTrack
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton2.NormalColor1 = System.Drawing.SystemColors.Highlight
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Highlight
        Me.ExButton2.ScaleImageDown = true
        Me.ExButton2.Size = New System.Drawing.Size(97, 23)
        Me.ExButton2.TabIndex = 1
        Me.ExButton2.Text = "Open link..."
        Me.ExButton2.TextCentered = true
        Me.ExButton2.UserPainted = false
        Me.ExButton2.UseVisualStyleBackColor = true
        '
        'LinkLB
        '
        Me.LinkLB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LinkLB.FormattingEnabled = true
        Me.LinkLB.IntegralHeight = false
        Me.LinkLB.Location = New System.Drawing.Point(0, 0)
        Me.LinkLB.Name = "LinkLB"
        Me.LinkLB.Size = New System.Drawing.Size(243, 82)
        Me.LinkLB.TabIndex = 0
        '
        'WebSessionProvider1
        '
        WebPreferences1.CanScriptsAccessClipboard = true
        WebPreferences1.EnableGPUAcceleration = true
        WebPreferences1.FileAccessFromFileURL = true
        WebPreferences1.SmoothScrolling = true
        WebPreferences1.UniversalAccessFromFileURL = true
        WebPreferences1.WebGL = true
        Me.WebSessionProvider1.Preferences = WebPreferences1
        Me.WebSessionProvider1.Views.Add(Me.Inspector)
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "Rootnode"
        TreeNode1.Text = "ROOT NODE"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeView1.Size = New System.Drawing.Size(160, 280)
        Me.TreeView1.TabIndex = 21
        '
        'DOMbtn
        '
        Me.DOMbtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DOMbtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.DOMbtn.CenterImage = false
        Me.DOMbtn.CornerRadius = 0
        Me.DOMbtn.ForeColor = System.Drawing.Color.White
        Me.DOMbtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.DOMbtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.DOMbtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.DOMbtn.Image = CType(resources.GetObject("DOMbtn.Image"),System.Drawing.Image)
        Me.DOMbtn.IsExtension = false
        Me.DOMbtn.Location = New System.Drawing.Point(489, 77)
        Me.DOMbtn.MouseDownBorder = System.Drawing.Color.Transparent
        Me.DOMbtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.DOMbtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.DOMbtn.Name = "DOMbtn"
        Me.DOMbtn.NormalBorder = System.Drawing.Color.Transparent
        Me.DOMbtn.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.DOMbtn.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.DOMbtn.ScaleImageDown = true
        Me.DOMbtn.Size = New System.Drawing.Size(98, 30)
        Me.DOMbtn.TabIndex = 22
        Me.DOMbtn.Text = "DOM "
        Me.DOMbtn.TextCentered = true
        Me.DOMbtn.UserPainted = false
        Me.DOMbtn.UseVisualStyleBackColor = false
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ExButton1.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExButton1.CenterImage = false
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.ExButton1.Image = CType(resources.GetObject("ExButton1.Image"),System.Drawing.Image)
        Me.ExButton1.IsExtension = false
        Me.ExButton1.Location = New System.Drawing.Point(877, 52)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton1.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.ExButton1.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.ExButton1.ScaleImageDown = false
        Me.ExButton1.Size = New System.Drawing.Size(25, 24)
        Me.ExButton1.TabIndex = 16
        Me.ExButton1.TextCentered = true
        Me.ExButton1.UserPainted = false
        Me.ExButton1.UseVisualStyleBackColor = true
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.Title.Font = New System.Drawing.Font("Segoe UI", 18!)
        Me.Title.ForeColor = System.Drawing.Color.White
        Me.Title.Image = CType(resources.GetObject("Title.Image"),System.Drawing.Image)
        Me.Title.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Title.Location = New System.Drawing.Point(0, 0)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(906, 47)
        Me.Title.TabIndex = 0
        Me.Title.Text = "Developer"
        Me.Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConsoleBtn
        '
        Me.ConsoleBtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ConsoleBtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ConsoleBtn.CenterImage = false
        Me.ConsoleBtn.CornerRadius = 0
        Me.ConsoleBtn.ForeColor = System.Drawing.Color.White
        Me.ConsoleBtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ConsoleBtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.ConsoleBtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.ConsoleBtn.Image = CType(resources.GetObject("ConsoleBtn.Image"),System.Drawing.Image)
        Me.ConsoleBtn.IsExtension = false
        Me.ConsoleBtn.Location = New System.Drawing.Point(391, 77)
        Me.ConsoleBtn.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ConsoleBtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ConsoleBtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ConsoleBtn.Name = "ConsoleBtn"
        Me.ConsoleBtn.NormalBorder = System.Drawing.Color.Transparent
        Me.ConsoleBtn.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.ConsoleBtn.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.ConsoleBtn.ScaleImageDown = true
        Me.ConsoleBtn.Size = New System.Drawing.Size(98, 30)
        Me.ConsoleBtn.TabIndex = 15
        Me.ConsoleBtn.Text = "Console"
        Me.ConsoleBtn.TextCentered = true
        Me.ConsoleBtn.UserPainted = false
        Me.ConsoleBtn.UseVisualStyleBackColor = false
        '
        'CookieBtn
        '
        Me.CookieBtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CookieBtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.CookieBtn.CenterImage = false
        Me.CookieBtn.CornerRadius = 0
        Me.CookieBtn.ForeColor = System.Drawing.Color.White
        Me.CookieBtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.CookieBtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.CookieBtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.CookieBtn.Image = My.Resources.Resources.cookie_flat
        Me.CookieBtn.IsExtension = false
        Me.CookieBtn.Location = New System.Drawing.Point(293, 77)
        Me.CookieBtn.MouseDownBorder = System.Drawing.Color.Transparent
        Me.CookieBtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.CookieBtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.CookieBtn.Name = "CookieBtn"
        Me.CookieBtn.NormalBorder = System.Drawing.Color.Transparent
        Me.CookieBtn.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.CookieBtn.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.CookieBtn.ScaleImageDown = true
        Me.CookieBtn.Size = New System.Drawing.Size(98, 30)
        Me.CookieBtn.TabIndex = 14
        Me.CookieBtn.Text = "Cookies"
        Me.CookieBtn.TextCentered = true
        Me.CookieBtn.UserPainted = false
        Me.CookieBtn.UseVisualStyleBackColor = false
        '
        'ImgButton
        '
        Me.ImgButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImgButton.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ImgButton.CenterImage = false
        Me.ImgButton.CornerRadius = 0
        Me.ImgButton.ForeColor = System.Drawing.Color.White
        Me.ImgButton.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ImgButton.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.ImgButton.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.ImgButton.Image = CType(resources.GetObject("ImgButton.Image"),System.Drawing.Image)
        Me.ImgButton.IsExtension = false
        Me.ImgButton.Location = New System.Drawing.Point(195, 77)
        Me.ImgButton.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ImgButton.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ImgButton.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.ImgButton.Name = "ImgButton"
        Me.ImgButton.NormalBorder = System.Drawing.Color.Transparent
        Me.ImgButton.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.ImgButton.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.ImgButton.ScaleImageDown = true
        Me.ImgButton.Size = New System.Drawing.Size(98, 30)
        Me.ImgButton.TabIndex = 13
        Me.ImgButton.Text = "Images"
        Me.ImgButton.TextCentered = true
        Me.ImgButton.UserPainted = false
        Me.ImgButton.UseVisualStyleBackColor = false
        '
        'LinksBtn
        '
        Me.LinksBtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LinksBtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.LinksBtn.CenterImage = false
        Me.LinksBtn.CornerRadius = 0
        Me.LinksBtn.ForeColor = System.Drawing.Color.White
        Me.LinksBtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.LinksBtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.LinksBtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.LinksBtn.Image = CType(resources.GetObject("LinksBtn.Image"),System.Drawing.Image)
        Me.LinksBtn.IsExtension = false
        Me.LinksBtn.Location = New System.Drawing.Point(97, 77)
        Me.LinksBtn.MouseDownBorder = System.Drawing.Color.Transparent
        Me.LinksBtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.LinksBtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.LinksBtn.Name = "LinksBtn"
        Me.LinksBtn.NormalBorder = System.Drawing.Color.Transparent
        Me.LinksBtn.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.LinksBtn.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.LinksBtn.ScaleImageDown = true
        Me.LinksBtn.Size = New System.Drawing.Size(98, 30)
        Me.LinksBtn.TabIndex = 12
        Me.LinksBtn.Text = "Links"
        Me.LinksBtn.TextCentered = true
        Me.LinksBtn.UserPainted = false
        Me.LinksBtn.UseVisualStyleBackColor = false
        '
        'InspectorBtn
        '
        Me.InspectorBtn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InspectorBtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.InspectorBtn.CenterImage = false
        Me.InspectorBtn.CornerRadius = 0
        Me.InspectorBtn.ForeColor = System.Drawing.Color.White
        Me.InspectorBtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.InspectorBtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.InspectorBtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(106,Byte),Integer), CType(CType(145,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.InspectorBtn.Image = CType(resources.GetObject("InspectorBtn.Image"),System.Drawing.Image)
        Me.InspectorBtn.IsExtension = false
        Me.InspectorBtn.Location = New System.Drawing.Point(0, 77)
        Me.InspectorBtn.MouseDownBorder = System.Drawing.Color.Transparent
        Me.InspectorBtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.InspectorBtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(105,Byte),Integer), CType(CType(119,Byte),Integer))
        Me.InspectorBtn.Name = "InspectorBtn"
        Me.InspectorBtn.NormalBorder = System.Drawing.Color.Transparent
        Me.InspectorBtn.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.InspectorBtn.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(125,Byte),Integer), CType(CType(139,Byte),Integer))
        Me.InspectorBtn.ScaleImageDown = true
        Me.InspectorBtn.Size = New System.Drawing.Size(98, 30)
        Me.InspectorBtn.TabIndex = 11
        Me.InspectorBtn.Text = "Inspector"
        Me.InspectorBtn.TextCentered = true
        Me.InspectorBtn.UserPainted = false
        Me.InspectorBtn.UseVisualStyleBackColor = false
        '
        'dompanel
        '
        Me.dompanel.Controls.Add(Me.TreeView1)
        Me.dompanel.Location = New System.Drawing.Point(761, 153)
        Me.dompanel.Name = "dompanel"
        Me.dompanel.Size = New System.Drawing.Size(160, 280)
        Me.dompanel.TabIndex = 23
        '
        'DevTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(906, 586)
        Me.Controls.Add(Me.dompanel)
        Me.Controls.Add(Me.DOMbtn)
        Me.Controls.Add(Me.ExButton1)
        Me.Controls.Add(Me.CurrentURL)
        Me.Controls.Add(Me.ConsolePanel)
        Me.Controls.Add(Me.CookiePanel)
        Me.Controls.Add(Me.ImagePanel)
        Me.Controls.Add(Me.LinksPanel)
        Me.Controls.Add(Me.InspectPanel)
        Me.Controls.Add(Me.Stayontop)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.ConsoleBtn)
        Me.Controls.Add(Me.CookieBtn)
        Me.Controls.Add(Me.ImgButton)
        Me.Controls.Add(Me.LinksBtn)
        Me.Controls.Add(Me.InspectorBtn)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(550, 90)
        Me.Name = "DevTools"
        Me.InspectPanel.ResumeLayout(false)
        Me.ConsolePanel.ResumeLayout(false)
        Me.ConsoleTXTConatiner.ResumeLayout(false)
        Me.ConsoleTXTConatiner.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.CookiePanel.ResumeLayout(false)
        Me.ImagePanel.ResumeLayout(false)
        CType(Me.ImagePB,System.ComponentModel.ISupportInitialize).EndInit
        Me.LinksPanel.ResumeLayout(false)
        Me.dompanel.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents CurrentURL As System.Windows.Forms.Label
    Friend WithEvents Stayontop As System.Windows.Forms.CheckBox
    Friend WithEvents InspectorBtn As LanneVan.ExButton
    Friend WithEvents LinksBtn As LanneVan.ExButton
    Friend WithEvents ImgButton As LanneVan.ExButton
    Friend WithEvents CookieBtn As LanneVan.ExButton
    Friend WithEvents InspectPanel As System.Windows.Forms.Panel
    Private WithEvents Inspector As Awesomium.Windows.Forms.WebControl
    Friend WithEvents LinksPanel As LanneVan.Panel
    Friend WithEvents ImagePanel As LanneVan.Panel
    Friend WithEvents ImagePB As System.Windows.Forms.PictureBox
    Friend WithEvents ImageLB As System.Windows.Forms.ListBox
    Friend WithEvents CookiePanel As LanneVan.Panel
    Friend WithEvents ConsolePanel As LanneVan.Panel
    Friend WithEvents ConsoleTXTConatiner As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ConsoleTXT As System.Windows.Forms.TextBox
    Friend WithEvents ConsoleTimer As System.Windows.Forms.Timer
    Friend WithEvents CookieContainer As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExButton2 As LanneVan.ExButton
    Friend WithEvents LinkLB As System.Windows.Forms.ListBox
    Friend WithEvents ExButton4 As LanneVan.ExButton
    Friend WithEvents ExButton3 As LanneVan.ExButton
    Friend WithEvents WebSessionProvider1 As Awesomium.Windows.Forms.WebSessionProvider
    Friend WithEvents ConsoleLV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents ConsoleBtn As LanneVan.ExButton
    Public WithEvents ExButton1 As LanneVan.ExButton
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Public WithEvents DOMbtn As LanneVan.ExButton
    Friend WithEvents dompanel As System.Windows.Forms.Panel
End Class
