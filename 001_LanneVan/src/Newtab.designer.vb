Partial Class NewTab
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim WebPreferences1 As Awesomium.Core.WebPreferences = New Awesomium.Core.WebPreferences(True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewTab))
        Me.browser = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.BrowserContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInNewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TranslateThisLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyLinkURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenImageInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyImageURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseImageAsThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchGoogleForToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TranslateThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadSelectedText = New System.Windows.Forms.ToolStripMenuItem()
        Me.TranslateSelectionToolStripMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewPageSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewPageInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShareThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.takeascreenshot = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarkThisLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeveloperToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.favbar = New System.Windows.Forms.FlowLayoutPanel()
        Me.ExtensionsPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.ExtensionLauncher = New LanneVan.ExButton()
        Me.LoadIconTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FaviconGrabberTab = New System.ComponentModel.BackgroundWorker()
        Me.ToolTipLab = New System.Windows.Forms.Label()
        Me.SuggestionGetter = New System.ComponentModel.BackgroundWorker()
        Me.ExtensionGrabber = New System.ComponentModel.BackgroundWorker()
        Me.MainSession = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.allfavs = New LanneVan.ExButton()
        Me.share = New LanneVan.ExButton()
        Me.dashboard = New LanneVan.ExButton()
        Me.pginfo = New System.Windows.Forms.PictureBox()
        Me.fav = New LanneVan.ExButton()
        Me.passwords = New LanneVan.ExButton()
        Me.urlbarpanel = New Panel()
        Me.urlbar = New System.Windows.Forms.TextBox()
        Me.AutoCompleteLB = New LanneVan.ACBox()
        Me.WOTAPIGet = New System.ComponentModel.BackgroundWorker()
        Me.AllFavContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.resize = New System.Windows.Forms.PictureBox()
        Me.abmenubtn = New LanneVan.ExButton()
        Me.homepage = New LanneVan.ExButton()
        Me.refreshpage = New LanneVan.ExButton()
        Me.forward = New LanneVan.ExButton()
        Me.back = New LanneVan.ExButton()
        Me.BrowserContext.SuspendLayout()
        Me.ExtensionsPanel.SuspendLayout()
        CType(Me.pginfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.urlbarpanel.SuspendLayout()
        CType(Me.resize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'browser
        '
        Me.browser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.browser.BackColor = System.Drawing.SystemColors.Control
        Me.browser.Location = New System.Drawing.Point(0, 57)
        Me.browser.NavigationInfo = Awesomium.Core.NavigationInfo.Always
        Me.browser.Size = New System.Drawing.Size(938, 589)
        Me.browser.Source = New System.Uri("http://www.google.com", System.UriKind.Absolute)
        Me.browser.SynchronousMessageTimeout = 100
        Me.browser.TabIndex = 14
        Me.browser.ViewType = Awesomium.Core.WebViewType.Window
        '
        'BrowserContext
        '
        Me.BrowserContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.OpenInNewTabToolStripMenuItem, Me.OpenInNewWindowToolStripMenuItem, Me.TranslateThisLinkToolStripMenuItem, Me.CopyLinkURLToolStripMenuItem, Me.ToolStripSeparator1, Me.OpenImageInNewTabToolStripMenuItem, Me.CopyImageToolStripMenuItem, Me.CopyImageURLToolStripMenuItem, Me.SToolStripMenuItem, Me.UseImageAsThemeToolStripMenuItem, Me.ToolStripSeparator4, Me.SearchGoogleForToolStripMenuItem, Me.TranslateThisPageToolStripMenuItem, Me.ReadSelectedText, Me.TranslateSelectionToolStripMI, Me.ViewPageSourceToolStripMenuItem, Me.ViewPageInfoToolStripMenuItem, Me.ToolStripSeparator2, Me.BackToolStripMenuItem1, Me.ForwardToolStripMenuItem, Me.ReloadToolStripMenuItem, Me.ToolStripSeparator3, Me.ShareThisPageToolStripMenuItem, Me.PrintToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.takeascreenshot, Me.BookmarkThisLinkToolStripMenuItem, Me.ToolStripSeparator6, Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SelectAllToolStripMenuItem, Me.ToolStripSeparator5, Me.DeveloperToolsToolStripMenuItem})
        Me.BrowserContext.Name = "ContextMenuStrip1"
        Me.BrowserContext.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.BrowserContext.Size = New System.Drawing.Size(211, 678)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'OpenInNewTabToolStripMenuItem
        '
        Me.OpenInNewTabToolStripMenuItem.Name = "OpenInNewTabToolStripMenuItem"
        Me.OpenInNewTabToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenInNewTabToolStripMenuItem.Text = "Open in new tab"
        '
        'OpenInNewWindowToolStripMenuItem
        '
        Me.OpenInNewWindowToolStripMenuItem.Name = "OpenInNewWindowToolStripMenuItem"
        Me.OpenInNewWindowToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenInNewWindowToolStripMenuItem.Text = "Open in new window"
        '
        'TranslateThisLinkToolStripMenuItem
        '
        Me.TranslateThisLinkToolStripMenuItem.Name = "TranslateThisLinkToolStripMenuItem"
        Me.TranslateThisLinkToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.TranslateThisLinkToolStripMenuItem.Text = "Translate this link"
        '
        'CopyLinkURLToolStripMenuItem
        '
        Me.CopyLinkURLToolStripMenuItem.Name = "CopyLinkURLToolStripMenuItem"
        Me.CopyLinkURLToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyLinkURLToolStripMenuItem.Text = "Copy link URL"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'OpenImageInNewTabToolStripMenuItem
        '
        Me.OpenImageInNewTabToolStripMenuItem.Name = "OpenImageInNewTabToolStripMenuItem"
        Me.OpenImageInNewTabToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenImageInNewTabToolStripMenuItem.Text = "Open image in new tab"
        '
        'CopyImageToolStripMenuItem
        '
        Me.CopyImageToolStripMenuItem.Name = "CopyImageToolStripMenuItem"
        Me.CopyImageToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyImageToolStripMenuItem.Text = "Copy image"
        '
        'CopyImageURLToolStripMenuItem
        '
        Me.CopyImageURLToolStripMenuItem.Name = "CopyImageURLToolStripMenuItem"
        Me.CopyImageURLToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyImageURLToolStripMenuItem.Text = "Copy image URL"
        Me.CopyImageURLToolStripMenuItem.Visible = False
        '
        'SToolStripMenuItem
        '
        Me.SToolStripMenuItem.Name = "SToolStripMenuItem"
        Me.SToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SToolStripMenuItem.Text = "Save image as..."
        '
        'UseImageAsThemeToolStripMenuItem
        '
        Me.UseImageAsThemeToolStripMenuItem.Name = "UseImageAsThemeToolStripMenuItem"
        Me.UseImageAsThemeToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UseImageAsThemeToolStripMenuItem.Text = "Create theme from image"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'SearchGoogleForToolStripMenuItem
        '
        Me.SearchGoogleForToolStripMenuItem.Name = "SearchGoogleForToolStripMenuItem"
        Me.SearchGoogleForToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SearchGoogleForToolStripMenuItem.Text = "Search Google for ..."
        '
        'TranslateThisPageToolStripMenuItem
        '
        Me.TranslateThisPageToolStripMenuItem.Name = "TranslateThisPageToolStripMenuItem"
        Me.TranslateThisPageToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.TranslateThisPageToolStripMenuItem.Text = "Translate this page"
        '
        'ReadSelectedText
        '
        Me.ReadSelectedText.Name = "ReadSelectedText"
        Me.ReadSelectedText.Size = New System.Drawing.Size(210, 22)
        Me.ReadSelectedText.Text = "Read selected text..."
        '
        'TranslateSelectionToolStripMI
        '
        Me.TranslateSelectionToolStripMI.Name = "TranslateSelectionToolStripMI"
        Me.TranslateSelectionToolStripMI.Size = New System.Drawing.Size(210, 22)
        Me.TranslateSelectionToolStripMI.Text = "Translate selection"
        '
        'ViewPageSourceToolStripMenuItem
        '
        Me.ViewPageSourceToolStripMenuItem.Name = "ViewPageSourceToolStripMenuItem"
        Me.ViewPageSourceToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ViewPageSourceToolStripMenuItem.Text = "View page source"
        '
        'ViewPageInfoToolStripMenuItem
        '
        Me.ViewPageInfoToolStripMenuItem.Name = "ViewPageInfoToolStripMenuItem"
        Me.ViewPageInfoToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ViewPageInfoToolStripMenuItem.Text = "View page info"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'BackToolStripMenuItem1
        '
        Me.BackToolStripMenuItem1.Name = "BackToolStripMenuItem1"
        Me.BackToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.BackToolStripMenuItem1.Text = "Back"
        '
        'ForwardToolStripMenuItem
        '
        Me.ForwardToolStripMenuItem.Name = "ForwardToolStripMenuItem"
        Me.ForwardToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ForwardToolStripMenuItem.Text = "Forward"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(207, 6)
        '
        'ShareThisPageToolStripMenuItem
        '
        Me.ShareThisPageToolStripMenuItem.Name = "ShareThisPageToolStripMenuItem"
        Me.ShareThisPageToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ShareThisPageToolStripMenuItem.Text = "Share this page..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as..."
        '
        'takeascreenshot
        '
        Me.takeascreenshot.Name = "takeascreenshot"
        Me.takeascreenshot.Size = New System.Drawing.Size(210, 22)
        Me.takeascreenshot.Text = "Take a screenshot..."
        '
        'BookmarkThisLinkToolStripMenuItem
        '
        Me.BookmarkThisLinkToolStripMenuItem.Name = "BookmarkThisLinkToolStripMenuItem"
        Me.BookmarkThisLinkToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.BookmarkThisLinkToolStripMenuItem.Text = "Bookmark this link"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(207, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(207, 6)
        '
        'DeveloperToolsToolStripMenuItem
        '
        Me.DeveloperToolsToolStripMenuItem.Name = "DeveloperToolsToolStripMenuItem"
        Me.DeveloperToolsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DeveloperToolsToolStripMenuItem.Text = "Developer Tools"
        '
        'favbar
        '
        Me.favbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.favbar.BackColor = System.Drawing.Color.Transparent
        Me.favbar.Location = New System.Drawing.Point(0, 31)
        Me.favbar.Name = "favbar"
        Me.favbar.Size = New System.Drawing.Size(914, 28)
        Me.favbar.TabIndex = 15
        Me.favbar.Text = "ToolStrip1"
        '
        'ExtensionsPanel
        '
        Me.ExtensionsPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExtensionsPanel.BackColor = System.Drawing.Color.Transparent
        Me.ExtensionsPanel.Controls.Add(Me.ExtensionLauncher)
        Me.ExtensionsPanel.Location = New System.Drawing.Point(902, 1)
        Me.ExtensionsPanel.Margin = New System.Windows.Forms.Padding(5)
        Me.ExtensionsPanel.Name = "ExtensionsPanel"
        Me.ExtensionsPanel.Size = New System.Drawing.Size(30, 30)
        Me.ExtensionsPanel.TabIndex = 17
        Me.ExtensionsPanel.WrapContents = False
        '
        'ExtensionLauncher
        '
        Me.ExtensionLauncher.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.ExtensionLauncher.CenterImage = False
        Me.ExtensionLauncher.CornerRadius = 0
        Me.ExtensionLauncher.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExtensionLauncher.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExtensionLauncher.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExtensionLauncher.Image = My.Resources.Resources.puzzle
        Me.ExtensionLauncher.IsExtension = True
        Me.ExtensionLauncher.Location = New System.Drawing.Point(0, 0)
        Me.ExtensionLauncher.Margin = New System.Windows.Forms.Padding(0)
        Me.ExtensionLauncher.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExtensionLauncher.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExtensionLauncher.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExtensionLauncher.Name = "ExtensionLauncher"
        Me.ExtensionLauncher.NormalBorder = System.Drawing.Color.Transparent
        Me.ExtensionLauncher.NormalColor1 = System.Drawing.SystemColors.Control
        Me.ExtensionLauncher.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExtensionLauncher.ScaleImageDown = True
        Me.ExtensionLauncher.Size = New System.Drawing.Size(30, 30)
        Me.ExtensionLauncher.TabIndex = 21
        Me.ExtensionLauncher.TextCentered = True
        Me.ExtensionLauncher.UserPainted = False
        Me.ExtensionLauncher.UseVisualStyleBackColor = True
        '
        'LoadIconTimer
        '
        Me.LoadIconTimer.Enabled = True
        Me.LoadIconTimer.Interval = 40
        '
        'FaviconGrabberTab
        '
        Me.FaviconGrabberTab.WorkerReportsProgress = True
        Me.FaviconGrabberTab.WorkerSupportsCancellation = True
        '
        'ToolTipLab
        '
        Me.ToolTipLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToolTipLab.AutoSize = True
        Me.ToolTipLab.BackColor = System.Drawing.Color.White
        Me.ToolTipLab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolTipLab.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.ToolTipLab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ToolTipLab.Location = New System.Drawing.Point(-1, 617)
        Me.ToolTipLab.Name = "ToolTipLab"
        Me.ToolTipLab.Padding = New System.Windows.Forms.Padding(4)
        Me.ToolTipLab.Size = New System.Drawing.Size(10, 29)
        Me.ToolTipLab.TabIndex = 22
        Me.ToolTipLab.Visible = False
        '
        'SuggestionGetter
        '
        Me.SuggestionGetter.WorkerReportsProgress = True
        Me.SuggestionGetter.WorkerSupportsCancellation = True
        '
        'ExtensionGrabber
        '
        Me.ExtensionGrabber.WorkerReportsProgress = True
        Me.ExtensionGrabber.WorkerSupportsCancellation = True
        '
        'MainSession
        '
        Me.MainSession.DataPath = AppSettings.AddonBasePath & "\data"
        WebPreferences1.CanScriptsAccessClipboard = True
        WebPreferences1.Databases = True
        WebPreferences1.EnableGPUAcceleration = True
        WebPreferences1.FileAccessFromFileURL = True
        WebPreferences1.SmoothScrolling = True
        WebPreferences1.UniversalAccessFromFileURL = True
        WebPreferences1.WebGL = True
        Me.MainSession.Preferences = WebPreferences1
        Me.MainSession.Views.Add(Me.browser)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 10
        Me.ToolTip1.AutoPopDelay = 3000
        Me.ToolTip1.BackColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 10
        Me.ToolTip1.ReshowDelay = 2
        '
        'allfavs
        '
        Me.allfavs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.allfavs.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.allfavs.CenterImage = False
        Me.allfavs.CornerRadius = 0
        Me.allfavs.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.allfavs.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.allfavs.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.allfavs.Image = My.Resources.Resources.down
        Me.allfavs.IsExtension = False
        Me.allfavs.Location = New System.Drawing.Point(914, 32)
        Me.allfavs.Margin = New System.Windows.Forms.Padding(4)
        Me.allfavs.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.allfavs.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.allfavs.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.allfavs.Name = "allfavs"
        Me.allfavs.NormalBorder = System.Drawing.Color.Transparent
        Me.allfavs.NormalColor1 = System.Drawing.SystemColors.Control
        Me.allfavs.NormalColor2 = System.Drawing.SystemColors.Control
        Me.allfavs.ScaleImageDown = True
        Me.allfavs.Size = New System.Drawing.Size(25, 27)
        Me.allfavs.TabIndex = 25
        Me.allfavs.TextCentered = True
        Me.ToolTip1.SetToolTip(Me.allfavs, "View all favorites")
        Me.allfavs.UserPainted = False
        Me.allfavs.UseVisualStyleBackColor = True
        '
        'share
        '
        Me.share.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.share.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.share.CenterImage = True
        Me.share.CornerRadius = 0
        Me.share.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.share.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.share.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.share.Image = CType(resources.GetObject("share.Image"), System.Drawing.Image)
        Me.share.IsExtension = False
        Me.share.Location = New System.Drawing.Point(675, 1)
        Me.share.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.share.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.share.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.share.Name = "share"
        Me.share.NormalBorder = System.Drawing.Color.Transparent
        Me.share.NormalColor1 = System.Drawing.Color.White
        Me.share.NormalColor2 = System.Drawing.Color.White
        Me.share.ScaleImageDown = True
        Me.share.Size = New System.Drawing.Size(24, 24)
        Me.share.TabIndex = 12
        Me.share.TabStop = False
        Me.share.TextCentered = True
        Me.ToolTip1.SetToolTip(Me.share, "Share this webpage")
        Me.share.UserPainted = False
        '
        'dashboard
        '
        Me.dashboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dashboard.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.dashboard.CenterImage = True
        Me.dashboard.CornerRadius = 0
        Me.dashboard.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.dashboard.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.dashboard.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.dashboard.Image = My.Resources.Resources.dashboard
        Me.dashboard.IsExtension = False
        Me.dashboard.Location = New System.Drawing.Point(699, 1)
        Me.dashboard.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dashboard.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dashboard.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.dashboard.Name = "dashboard"
        Me.dashboard.NormalBorder = System.Drawing.Color.Transparent
        Me.dashboard.NormalColor1 = System.Drawing.Color.White
        Me.dashboard.NormalColor2 = System.Drawing.Color.White
        Me.dashboard.ScaleImageDown = True
        Me.dashboard.Size = New System.Drawing.Size(24, 24)
        Me.dashboard.TabIndex = 11
        Me.dashboard.TabStop = False
        Me.dashboard.TextCentered = True
        Me.ToolTip1.SetToolTip(Me.dashboard, "Add or remove this site to your dashboard")
        Me.dashboard.UserPainted = False
        '
        'pginfo
        '
        Me.pginfo.Image = My.Resources.Resources.MelvaTra
        Me.pginfo.Location = New System.Drawing.Point(4, 4)
        Me.pginfo.Name = "pginfo"
        Me.pginfo.Size = New System.Drawing.Size(17, 17)
        Me.pginfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pginfo.TabIndex = 7
        Me.pginfo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pginfo, "View page security info")
        '
        'fav
        '
        Me.fav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fav.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.fav.CenterImage = True
        Me.fav.CornerRadius = 0
        Me.fav.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.fav.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.fav.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.fav.Image = CType(resources.GetObject("fav.Image"), System.Drawing.Image)
        Me.fav.IsExtension = False
        Me.fav.Location = New System.Drawing.Point(723, 1)
        Me.fav.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.fav.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.fav.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.fav.Name = "fav"
        Me.fav.NormalBorder = System.Drawing.Color.Transparent
        Me.fav.NormalColor1 = System.Drawing.Color.White
        Me.fav.NormalColor2 = System.Drawing.Color.White
        Me.fav.ScaleImageDown = True
        Me.fav.Size = New System.Drawing.Size(24, 24)
        Me.fav.TabIndex = 8
        Me.fav.TabStop = False
        Me.fav.TextCentered = True
        Me.ToolTip1.SetToolTip(Me.fav, "Add or remove this site to favorites")
        Me.fav.UserPainted = False
        '
        'passwords
        '
        Me.passwords.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.passwords.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.passwords.CenterImage = True
        Me.passwords.CornerRadius = 0
        Me.passwords.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.passwords.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.passwords.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.passwords.Image = My.Resources.Resources.key
        Me.passwords.IsExtension = False
        Me.passwords.Location = New System.Drawing.Point(651, 1)
        Me.passwords.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.passwords.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.passwords.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.passwords.Name = "passwords"
        Me.passwords.NormalBorder = System.Drawing.Color.Transparent
        Me.passwords.NormalColor1 = System.Drawing.Color.White
        Me.passwords.NormalColor2 = System.Drawing.Color.White
        Me.passwords.ScaleImageDown = True
        Me.passwords.Size = New System.Drawing.Size(24, 24)
        Me.passwords.TabIndex = 9
        Me.passwords.TabStop = False
        Me.passwords.TextCentered = True
        Me.ToolTip1.SetToolTip(Me.passwords, "Manage the password for this site.")
        Me.passwords.UserPainted = False
        Me.passwords.Visible = False
        '
        'urlbarpanel
        '
        Me.urlbarpanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urlbarpanel.BackColor = System.Drawing.Color.White
        Me.urlbarpanel.Controls.Add(Me.share)
        Me.urlbarpanel.Controls.Add(Me.urlbar)
        Me.urlbarpanel.Controls.Add(Me.dashboard)
        Me.urlbarpanel.Controls.Add(Me.pginfo)
        Me.urlbarpanel.Controls.Add(Me.fav)
        Me.urlbarpanel.Controls.Add(Me.passwords)
        Me.urlbarpanel.Location = New System.Drawing.Point(154, 3)
        Me.urlbarpanel.Margin = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.urlbarpanel.Name = "urlbarpanel"
        Me.urlbarpanel.Size = New System.Drawing.Size(748, 26)
        Me.urlbarpanel.TabIndex = 13
        '
        'urlbar
        '
        Me.urlbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urlbar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.urlbar.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.urlbar.Location = New System.Drawing.Point(27, 3)
        Me.urlbar.Name = "urlbar"
        Me.urlbar.Size = New System.Drawing.Size(620, 18)
        Me.urlbar.TabIndex = 10
        Me.urlbar.Text = "melvatra://newtab"
        '
        'AutoCompleteLB
        '
        Me.AutoCompleteLB.BackColor = System.Drawing.Color.White
        Me.AutoCompleteLB.Location = New System.Drawing.Point(154, 28)
        Me.AutoCompleteLB.Name = "AutoCompleteLB"
        Me.AutoCompleteLB.Padding = New System.Windows.Forms.Padding(1, 1, 1, 2)
        Me.AutoCompleteLB.Size = New System.Drawing.Size(748, 157)
        Me.AutoCompleteLB.TabIndex = 24
        Me.AutoCompleteLB.Visible = False
        '
        'WOTAPIGet
        '
        Me.WOTAPIGet.WorkerReportsProgress = True
        Me.WOTAPIGet.WorkerSupportsCancellation = True
        '
        'AllFavContext
        '
        Me.AllFavContext.Name = "ContextMenuStrip1"
        Me.AllFavContext.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.AllFavContext.Size = New System.Drawing.Size(61, 4)
        '
        'resize
        '
        Me.resize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.resize.BackColor = System.Drawing.Color.Transparent
        Me.resize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.resize.Image = My.Resources.Resources.resize_bottom_right
        Me.resize.Location = New System.Drawing.Point(933, 640)
        Me.resize.Name = "resize"
        Me.resize.Size = New System.Drawing.Size(5, 5)
        Me.resize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.resize.TabIndex = 26
        Me.resize.TabStop = False
        Me.resize.Visible = False
        '
        'abmenubtn
        '
        Me.abmenubtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.abmenubtn.CenterImage = False
        Me.abmenubtn.CornerRadius = 0
        Me.abmenubtn.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.abmenubtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.abmenubtn.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.abmenubtn.Image = My.Resources.Resources.MelvaTra
        Me.abmenubtn.IsExtension = True
        Me.abmenubtn.Location = New System.Drawing.Point(0, 1)
        Me.abmenubtn.Margin = New System.Windows.Forms.Padding(4)
        Me.abmenubtn.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.abmenubtn.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.abmenubtn.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.abmenubtn.Name = "abmenubtn"
        Me.abmenubtn.NormalBorder = System.Drawing.Color.Transparent
        Me.abmenubtn.NormalColor1 = System.Drawing.SystemColors.Control
        Me.abmenubtn.NormalColor2 = System.Drawing.SystemColors.Control
        Me.abmenubtn.ScaleImageDown = True
        Me.abmenubtn.Size = New System.Drawing.Size(30, 30)
        Me.abmenubtn.TabIndex = 21
        Me.abmenubtn.Text = " "
        Me.abmenubtn.TextCentered = True
        Me.abmenubtn.UserPainted = False
        Me.abmenubtn.UseVisualStyleBackColor = True
        '
        'homepage
        '
        Me.homepage.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.homepage.CenterImage = False
        Me.homepage.CornerRadius = 0
        Me.homepage.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.homepage.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.homepage.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.homepage.Image = My.Resources.Resources.home
        Me.homepage.IsExtension = False
        Me.homepage.Location = New System.Drawing.Point(124, 1)
        Me.homepage.Margin = New System.Windows.Forms.Padding(4)
        Me.homepage.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.homepage.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.homepage.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.homepage.Name = "homepage"
        Me.homepage.NormalBorder = System.Drawing.Color.Transparent
        Me.homepage.NormalColor1 = System.Drawing.SystemColors.Control
        Me.homepage.NormalColor2 = System.Drawing.SystemColors.Control
        Me.homepage.ScaleImageDown = True
        Me.homepage.Size = New System.Drawing.Size(30, 30)
        Me.homepage.TabIndex = 20
        Me.homepage.TextCentered = True
        Me.homepage.UserPainted = False
        Me.homepage.UseVisualStyleBackColor = True
        '
        'refreshpage
        '
        Me.refreshpage.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.refreshpage.CenterImage = False
        Me.refreshpage.CornerRadius = 0
        Me.refreshpage.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.refreshpage.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.refreshpage.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.refreshpage.Image = My.Resources.Resources.refresh
        Me.refreshpage.IsExtension = False
        Me.refreshpage.Location = New System.Drawing.Point(93, 1)
        Me.refreshpage.Margin = New System.Windows.Forms.Padding(4)
        Me.refreshpage.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.refreshpage.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.refreshpage.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.refreshpage.Name = "refreshpage"
        Me.refreshpage.NormalBorder = System.Drawing.Color.Transparent
        Me.refreshpage.NormalColor1 = System.Drawing.SystemColors.Control
        Me.refreshpage.NormalColor2 = System.Drawing.SystemColors.Control
        Me.refreshpage.ScaleImageDown = True
        Me.refreshpage.Size = New System.Drawing.Size(30, 30)
        Me.refreshpage.TabIndex = 19
        Me.refreshpage.TextCentered = True
        Me.refreshpage.UserPainted = False
        Me.refreshpage.UseVisualStyleBackColor = True
        '
        'forward
        '
        Me.forward.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.forward.CenterImage = False
        Me.forward.CornerRadius = 0
        Me.forward.Enabled = False
        Me.forward.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.forward.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.forward.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.forward.Image = My.Resources.Resources.forward
        Me.forward.IsExtension = False
        Me.forward.Location = New System.Drawing.Point(62, 1)
        Me.forward.Margin = New System.Windows.Forms.Padding(4)
        Me.forward.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.forward.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.forward.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.forward.Name = "forward"
        Me.forward.NormalBorder = System.Drawing.Color.Transparent
        Me.forward.NormalColor1 = System.Drawing.SystemColors.Control
        Me.forward.NormalColor2 = System.Drawing.SystemColors.Control
        Me.forward.ScaleImageDown = True
        Me.forward.Size = New System.Drawing.Size(30, 30)
        Me.forward.TabIndex = 18
        Me.forward.TextCentered = True
        Me.forward.UserPainted = False
        Me.forward.UseVisualStyleBackColor = True
        '
        'back
        '
        Me.back.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.back.CenterImage = False
        Me.back.CornerRadius = 0
        Me.back.Enabled = False
        Me.back.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.back.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.back.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.back.Image = My.Resources.Resources.back
        Me.back.IsExtension = False
        Me.back.Location = New System.Drawing.Point(31, 1)
        Me.back.Margin = New System.Windows.Forms.Padding(4)
        Me.back.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.back.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.back.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.back.Name = "back"
        Me.back.NormalBorder = System.Drawing.Color.Transparent
        Me.back.NormalColor1 = System.Drawing.SystemColors.Control
        Me.back.NormalColor2 = System.Drawing.SystemColors.Control
        Me.back.ScaleImageDown = True
        Me.back.Size = New System.Drawing.Size(30, 30)
        Me.back.TabIndex = 16
        Me.back.TextCentered = True
        Me.back.UserPainted = False
        Me.back.UseVisualStyleBackColor = True
        '
        'NewTab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.resize)
        Me.Controls.Add(Me.AutoCompleteLB)
        Me.Controls.Add(Me.browser)
        Me.Controls.Add(Me.ToolTipLab)
        Me.Controls.Add(Me.allfavs)
        Me.Controls.Add(Me.abmenubtn)
        Me.Controls.Add(Me.homepage)
        Me.Controls.Add(Me.refreshpage)
        Me.Controls.Add(Me.forward)
        Me.Controls.Add(Me.ExtensionsPanel)
        Me.Controls.Add(Me.back)
        Me.Controls.Add(Me.urlbarpanel)
        Me.Controls.Add(Me.favbar)
        Me.DoubleBuffered = True
        Me.Name = "NewTab"
        Me.Size = New System.Drawing.Size(938, 645)
        Me.BrowserContext.ResumeLayout(False)
        Me.ExtensionsPanel.ResumeLayout(False)
        CType(Me.pginfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.urlbarpanel.ResumeLayout(False)
        Me.urlbarpanel.PerformLayout()
        CType(Me.resize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
