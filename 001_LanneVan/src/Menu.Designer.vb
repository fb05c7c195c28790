<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Menu))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ExButton23 = New LanneVan.ExButton()
        Me.ExButton13 = New LanneVan.ExButton()
        Me.ExButton14 = New LanneVan.ExButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.passwords = New LanneVan.MenuButton()
        Me.settings = New LanneVan.MenuButton()
        Me.favorites = New LanneVan.MenuButton()
        Me.downloads = New LanneVan.MenuButton()
        Me.history = New LanneVan.MenuButton()
        Me.Panel4 = New LanneVan.Panel()
        Me.moretools = New LanneVan.MenuButton()
        Me.Panel7 = New LanneVan.Panel()
        Me.appcenter = New LanneVan.MenuButton()
        Me.themes = New LanneVan.MenuButton()
        Me.extensions = New LanneVan.MenuButton()
        Me.Panel3 = New LanneVan.Panel()
        Me.Panel6 = New LanneVan.Panel()
        Me.Panel5 = New LanneVan.Panel()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ExButton20 = New LanneVan.ExButton()
        Me.print = New LanneVan.MenuButton()
        Me.savefile = New LanneVan.MenuButton()
        Me.openfile = New LanneVan.MenuButton()
        Me.closetab = New LanneVan.MenuButton()
        Me.newtab = New LanneVan.MenuButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateApplicationShortcutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TakeAScreenshotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearBrowserDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DashboardManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeveloperToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ExButton23)
        Me.Panel2.Controls.Add(Me.ExButton13)
        Me.Panel2.Controls.Add(Me.ExButton14)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(1, 418)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(317, 51)
        Me.Panel2.TabIndex = 14
        '
        'ExButton23
        '
        Me.ExButton23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton23.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton23.CenterImage = False
        Me.ExButton23.CornerRadius = 0
        Me.ExButton23.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton23.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.ExButton23.ForeColor = System.Drawing.Color.Black
        Me.ExButton23.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton23.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton23.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton23.Image = My.Resources.refresh_blue
        Me.ExButton23.IsExtension = False
        Me.ExButton23.Location = New System.Drawing.Point(225, 8)
        Me.ExButton23.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton23.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton23.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton23.Name = "ExButton23"
        Me.ExButton23.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton23.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton23.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton23.ScaleImageDown = True
        Me.ExButton23.Size = New System.Drawing.Size(37, 37)
        Me.ExButton23.TabIndex = 17
        Me.ExButton23.TextCentered = True
        Me.ExButton23.UserPainted = False
        Me.ExButton23.UseVisualStyleBackColor = True
        '
        'ExButton13
        '
        Me.ExButton13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton13.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton13.CenterImage = False
        Me.ExButton13.CornerRadius = 0
        Me.ExButton13.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton13.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.ExButton13.ForeColor = System.Drawing.Color.Black
        Me.ExButton13.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton13.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton13.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton13.Image = My.Resources.exit2
        Me.ExButton13.IsExtension = False
        Me.ExButton13.Location = New System.Drawing.Point(268, 8)
        Me.ExButton13.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton13.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton13.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton13.Name = "ExButton13"
        Me.ExButton13.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton13.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton13.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton13.ScaleImageDown = True
        Me.ExButton13.Size = New System.Drawing.Size(37, 37)
        Me.ExButton13.TabIndex = 16
        Me.ExButton13.TextCentered = True
        Me.ExButton13.UserPainted = False
        Me.ExButton13.UseVisualStyleBackColor = True
        '
        'ExButton14
        '
        Me.ExButton14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton14.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.ExButton14.CenterImage = False
        Me.ExButton14.CornerRadius = 0
        Me.ExButton14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExButton14.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.ExButton14.ForeColor = System.Drawing.Color.White
        Me.ExButton14.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton14.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton14.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ExButton14.Image = CType(resources.GetObject("ExButton14.Image"), System.Drawing.Image)
        Me.ExButton14.IsExtension = False
        Me.ExButton14.Location = New System.Drawing.Point(11, 8)
        Me.ExButton14.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton14.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton14.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExButton14.Name = "ExButton14"
        Me.ExButton14.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton14.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.ExButton14.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.ExButton14.ScaleImageDown = True
        Me.ExButton14.Size = New System.Drawing.Size(208, 37)
        Me.ExButton14.TabIndex = 15
        Me.ExButton14.Text = "Store"
        Me.ExButton14.TextCentered = True
        Me.ExButton14.UserPainted = False
        Me.ExButton14.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.passwords)
        Me.Panel1.Controls.Add(Me.settings)
        Me.Panel1.Controls.Add(Me.favorites)
        Me.Panel1.Controls.Add(Me.downloads)
        Me.Panel1.Controls.Add(Me.history)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.moretools)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.print)
        Me.Panel1.Controls.Add(Me.savefile)
        Me.Panel1.Controls.Add(Me.openfile)
        Me.Panel1.Controls.Add(Me.closetab)
        Me.Panel1.Controls.Add(Me.newtab)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(319, 470)
        Me.Panel1.TabIndex = 0
        '
        'passwords
        '
        Me.passwords.Cursor = System.Windows.Forms.Cursors.Hand
        Me.passwords.Dock = System.Windows.Forms.DockStyle.Top
        Me.passwords.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.passwords.Image = My.Resources.key
        Me.passwords.ImagePadding = 6
        Me.passwords.Location = New System.Drawing.Point(1, 381)
        Me.passwords.Name = "passwords"
        Me.passwords.Size = New System.Drawing.Size(317, 32)
        Me.passwords.TabIndex = 39
        Me.passwords.Text = "Passwords"
        Me.passwords.TextCentered = False
        '
        'settings
        '
        Me.settings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.settings.Dock = System.Windows.Forms.DockStyle.Top
        Me.settings.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.settings.Image = My.Resources.cog
        Me.settings.ImagePadding = 6
        Me.settings.Location = New System.Drawing.Point(1, 349)
        Me.settings.Name = "settings"
        Me.settings.Size = New System.Drawing.Size(317, 32)
        Me.settings.TabIndex = 38
        Me.settings.Text = "Settings"
        Me.settings.TextCentered = False
        '
        'favorites
        '
        Me.favorites.Cursor = System.Windows.Forms.Cursors.Hand
        Me.favorites.Dock = System.Windows.Forms.DockStyle.Top
        Me.favorites.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.favorites.Image = My.Resources.NewStarYellow
        Me.favorites.ImagePadding = 6
        Me.favorites.Location = New System.Drawing.Point(1, 317)
        Me.favorites.Name = "favorites"
        Me.favorites.Size = New System.Drawing.Size(317, 32)
        Me.favorites.TabIndex = 36
        Me.favorites.Text = "Favorites"
        Me.favorites.TextCentered = False
        '
        'downloads
        '
        Me.downloads.Cursor = System.Windows.Forms.Cursors.Hand
        Me.downloads.Dock = System.Windows.Forms.DockStyle.Top
        Me.downloads.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.downloads.Image = My.Resources.cloud_download
        Me.downloads.ImagePadding = 6
        Me.downloads.Location = New System.Drawing.Point(1, 285)
        Me.downloads.Name = "downloads"
        Me.downloads.Size = New System.Drawing.Size(317, 32)
        Me.downloads.TabIndex = 37
        Me.downloads.Text = "Downloads"
        Me.downloads.TextCentered = False
        '
        'history
        '
        Me.history.Cursor = System.Windows.Forms.Cursors.Hand
        Me.history.Dock = System.Windows.Forms.DockStyle.Top
        Me.history.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.history.Image = My.Resources.clock3
        Me.history.ImagePadding = 6
        Me.history.Location = New System.Drawing.Point(1, 253)
        Me.history.Name = "history"
        Me.history.Size = New System.Drawing.Size(317, 32)
        Me.history.TabIndex = 35
        Me.history.Text = "History"
        Me.history.TextCentered = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.ForeColor = System.Drawing.Color.Silver
        Me.Panel4.Location = New System.Drawing.Point(1, 252)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(317, 1)
        Me.Panel4.TabIndex = 34
        '
        'moretools
        '
        Me.moretools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moretools.Dock = System.Windows.Forms.DockStyle.Top
        Me.moretools.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.moretools.Image = My.Resources.wrench
        Me.moretools.ImagePadding = 6
        Me.moretools.Location = New System.Drawing.Point(1, 220)
        Me.moretools.Name = "moretools"
        Me.moretools.Size = New System.Drawing.Size(317, 32)
        Me.moretools.TabIndex = 42
        Me.moretools.Text = "More tools..."
        Me.moretools.TextCentered = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.appcenter)
        Me.Panel7.Controls.Add(Me.themes)
        Me.Panel7.Controls.Add(Me.extensions)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 189)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(317, 31)
        Me.Panel7.TabIndex = 43
        '
        'appcenter
        '
        Me.appcenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.appcenter.Dock = System.Windows.Forms.DockStyle.Left
        Me.appcenter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.appcenter.Image = CType(resources.GetObject("appcenter.Image"), System.Drawing.Image)
        Me.appcenter.ImagePadding = 4
        Me.appcenter.Location = New System.Drawing.Point(202, 0)
        Me.appcenter.Name = "appcenter"
        Me.appcenter.Size = New System.Drawing.Size(115, 31)
        Me.appcenter.TabIndex = 36
        Me.appcenter.Text = "App Center"
        Me.appcenter.TextCentered = True
        '
        'themes
        '
        Me.themes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.themes.Dock = System.Windows.Forms.DockStyle.Left
        Me.themes.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.themes.Image = My.Resources.themes
        Me.themes.ImagePadding = 4
        Me.themes.Location = New System.Drawing.Point(101, 0)
        Me.themes.Name = "themes"
        Me.themes.Size = New System.Drawing.Size(101, 31)
        Me.themes.TabIndex = 35
        Me.themes.Text = "Themes"
        Me.themes.TextCentered = True
        '
        'extensions
        '
        Me.extensions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.extensions.Dock = System.Windows.Forms.DockStyle.Left
        Me.extensions.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.extensions.Image = My.Resources.puzzle
        Me.extensions.ImagePadding = 6
        Me.extensions.Location = New System.Drawing.Point(0, 0)
        Me.extensions.Margin = New System.Windows.Forms.Padding(0)
        Me.extensions.Name = "extensions"
        Me.extensions.Size = New System.Drawing.Size(101, 31)
        Me.extensions.TabIndex = 34
        Me.extensions.Text = "Extensions"
        Me.extensions.TextCentered = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.TrackBar1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.ExButton20)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 161)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(317, 28)
        Me.Panel3.TabIndex = 30
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.ForeColor = System.Drawing.Color.Silver
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(317, 1)
        Me.Panel6.TabIndex = 36
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.ForeColor = System.Drawing.Color.Silver
        Me.Panel5.Location = New System.Drawing.Point(0, 27)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(317, 1)
        Me.Panel5.TabIndex = 35
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(90, 3)
        Me.TrackBar1.Maximum = 500
        Me.TrackBar1.Minimum = 10
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(172, 24)
        Me.TrackBar1.TabIndex = 21
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 100
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(1, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 24)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Zoom 100"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExButton20
        '
        Me.ExButton20.ButtonScheme = LanneVan.ExButton.ButtonType.Simple
        Me.ExButton20.CenterImage = False
        Me.ExButton20.CornerRadius = 0
        Me.ExButton20.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton20.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton20.ForeColor = System.Drawing.Color.Black
        Me.ExButton20.HoverBorder = System.Drawing.Color.Silver
        Me.ExButton20.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton20.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.ExButton20.IsExtension = False
        Me.ExButton20.Location = New System.Drawing.Point(263, 1)
        Me.ExButton20.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton20.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton20.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton20.Name = "ExButton20"
        Me.ExButton20.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton20.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton20.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton20.ScaleImageDown = True
        Me.ExButton20.Size = New System.Drawing.Size(54, 26)
        Me.ExButton20.TabIndex = 22
        Me.ExButton20.Text = "Reset"
        Me.ExButton20.TextCentered = True
        Me.ExButton20.UserPainted = False
        Me.ExButton20.UseVisualStyleBackColor = True
        '
        'print
        '
        Me.print.Cursor = System.Windows.Forms.Cursors.Hand
        Me.print.Dock = System.Windows.Forms.DockStyle.Top
        Me.print.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.print.Image = CType(resources.GetObject("print.Image"), System.Drawing.Image)
        Me.print.ImagePadding = 5
        Me.print.Location = New System.Drawing.Point(1, 129)
        Me.print.Name = "print"
        Me.print.Size = New System.Drawing.Size(317, 32)
        Me.print.TabIndex = 29
        Me.print.Text = "Print..."
        Me.print.TextCentered = False
        '
        'savefile
        '
        Me.savefile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savefile.Dock = System.Windows.Forms.DockStyle.Top
        Me.savefile.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.savefile.Image = CType(resources.GetObject("savefile.Image"), System.Drawing.Image)
        Me.savefile.ImagePadding = 5
        Me.savefile.Location = New System.Drawing.Point(1, 97)
        Me.savefile.Name = "savefile"
        Me.savefile.Size = New System.Drawing.Size(317, 32)
        Me.savefile.TabIndex = 28
        Me.savefile.Text = "Save this page..."
        Me.savefile.TextCentered = False
        '
        'openfile
        '
        Me.openfile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.openfile.Dock = System.Windows.Forms.DockStyle.Top
        Me.openfile.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.openfile.Image = CType(resources.GetObject("openfile.Image"), System.Drawing.Image)
        Me.openfile.ImagePadding = 5
        Me.openfile.Location = New System.Drawing.Point(1, 65)
        Me.openfile.Name = "openfile"
        Me.openfile.Size = New System.Drawing.Size(317, 32)
        Me.openfile.TabIndex = 27
        Me.openfile.Text = "Open file..."
        Me.openfile.TextCentered = False
        '
        'closetab
        '
        Me.closetab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closetab.Dock = System.Windows.Forms.DockStyle.Top
        Me.closetab.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.closetab.Image = My.Resources.stopicon
        Me.closetab.ImagePadding = 4
        Me.closetab.Location = New System.Drawing.Point(1, 33)
        Me.closetab.Name = "closetab"
        Me.closetab.Size = New System.Drawing.Size(317, 32)
        Me.closetab.TabIndex = 26
        Me.closetab.Text = "Close this tab"
        Me.closetab.TextCentered = False
        '
        'newtab
        '
        Me.newtab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.newtab.Dock = System.Windows.Forms.DockStyle.Top
        Me.newtab.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.newtab.Image = CType(resources.GetObject("newtab.Image"), System.Drawing.Image)
        Me.newtab.ImagePadding = 4
        Me.newtab.Location = New System.Drawing.Point(1, 1)
        Me.newtab.Name = "newtab"
        Me.newtab.Size = New System.Drawing.Size(317, 32)
        Me.newtab.TabIndex = 25
        Me.newtab.Text = "New tab"
        Me.newtab.TextCentered = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShareToolStripMenuItem, Me.CreateApplicationShortcutToolStripMenuItem, Me.TakeAScreenshotToolStripMenuItem, Me.ClearBrowserDataToolStripMenuItem, Me.FileManagerToolStripMenuItem, Me.DashboardManagerToolStripMenuItem, Me.ToolStripSeparator1, Me.DeveloperToolsToolStripMenuItem, Me.WebBuilderToolStripMenuItem, Me.ToolStripSeparator2, Me.AboutToolStripMenuItem, Me.GetHelpToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(224, 296)
        '
        'ShareToolStripMenuItem
        '
        Me.ShareToolStripMenuItem.Image = CType(resources.GetObject("ShareToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShareToolStripMenuItem.Name = "ShareToolStripMenuItem"
        Me.ShareToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.ShareToolStripMenuItem.Text = "Share..."
        '
        'CreateApplicationShortcutToolStripMenuItem
        '
        Me.CreateApplicationShortcutToolStripMenuItem.Image = My.Resources.apps
        Me.CreateApplicationShortcutToolStripMenuItem.Name = "CreateApplicationShortcutToolStripMenuItem"
        Me.CreateApplicationShortcutToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.CreateApplicationShortcutToolStripMenuItem.Text = "Create application shortcut"
        '
        'TakeAScreenshotToolStripMenuItem
        '
        Me.TakeAScreenshotToolStripMenuItem.Image = My.Resources.camera
        Me.TakeAScreenshotToolStripMenuItem.Name = "TakeAScreenshotToolStripMenuItem"
        Me.TakeAScreenshotToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.TakeAScreenshotToolStripMenuItem.Text = "Take a screenshot"
        '
        'ClearBrowserDataToolStripMenuItem
        '
        Me.ClearBrowserDataToolStripMenuItem.Image = My.Resources.trash
        Me.ClearBrowserDataToolStripMenuItem.Name = "ClearBrowserDataToolStripMenuItem"
        Me.ClearBrowserDataToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.ClearBrowserDataToolStripMenuItem.Text = "Clear browser data"
        '
        'FileManagerToolStripMenuItem
        '
        Me.FileManagerToolStripMenuItem.Image = My.Resources.file
        Me.FileManagerToolStripMenuItem.Name = "FileManagerToolStripMenuItem"
        Me.FileManagerToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.FileManagerToolStripMenuItem.Text = "View files"
        '
        'DashboardManagerToolStripMenuItem
        '
        Me.DashboardManagerToolStripMenuItem.Image = My.Resources.dashboard
        Me.DashboardManagerToolStripMenuItem.Name = "DashboardManagerToolStripMenuItem"
        Me.DashboardManagerToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.DashboardManagerToolStripMenuItem.Text = "Dashboard Manager"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(220, 6)
        '
        'DeveloperToolsToolStripMenuItem
        '
        Me.DeveloperToolsToolStripMenuItem.Image = My.Resources.computer
        Me.DeveloperToolsToolStripMenuItem.Name = "DeveloperToolsToolStripMenuItem"
        Me.DeveloperToolsToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.DeveloperToolsToolStripMenuItem.Text = "Developer tools"
        '
        'WebBuilderToolStripMenuItem
        '
        Me.WebBuilderToolStripMenuItem.Image = My.Resources.code
        Me.WebBuilderToolStripMenuItem.Name = "WebBuilderToolStripMenuItem"
        Me.WebBuilderToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.WebBuilderToolStripMenuItem.Text = "WebBuilder"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(220, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GetHelpToolStripMenuItem
        '
        Me.GetHelpToolStripMenuItem.Image = My.Resources.help
        Me.GetHelpToolStripMenuItem.Name = "GetHelpToolStripMenuItem"
        Me.GetHelpToolStripMenuItem.Size = New System.Drawing.Size(223, 28)
        Me.GetHelpToolStripMenuItem.Text = "Get help..."
        '
        'Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(319, 470)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Menu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ExButton23 As LanneVan.ExButton
    Friend WithEvents ExButton13 As LanneVan.ExButton
    Friend WithEvents ExButton14 As LanneVan.ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ExButton20 As LanneVan.ExButton
    Friend WithEvents newtab As LanneVan.MenuButton
    Friend WithEvents closetab As LanneVan.MenuButton
    Friend WithEvents openfile As LanneVan.MenuButton
    Friend WithEvents savefile As LanneVan.MenuButton
    Friend WithEvents print As LanneVan.MenuButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As LanneVan.Panel
    Friend WithEvents Panel3 As LanneVan.Panel
    Friend WithEvents passwords As LanneVan.MenuButton
    Friend WithEvents settings As LanneVan.MenuButton
    Friend WithEvents favorites As LanneVan.MenuButton
    Friend WithEvents downloads As LanneVan.MenuButton
    Friend WithEvents history As LanneVan.MenuButton
    Friend WithEvents moretools As LanneVan.MenuButton
    Friend WithEvents Panel7 As LanneVan.Panel
    Friend WithEvents appcenter As LanneVan.MenuButton
    Friend WithEvents themes As LanneVan.MenuButton
    Friend WithEvents extensions As LanneVan.MenuButton
    Friend WithEvents Panel5 As LanneVan.Panel
    Friend WithEvents Panel6 As LanneVan.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashboardManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeveloperToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateApplicationShortcutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TakeAScreenshotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearBrowserDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
