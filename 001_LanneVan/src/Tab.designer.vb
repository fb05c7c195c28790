<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tab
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
        Me.components = New System.ComponentModel.Container()
        Dim Animation1 As AnimatorNS.Animation = New AnimatorNS.Animation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tab))
        Me.CloseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BorderLeft = New System.Windows.Forms.Panel()
        Me.BorderRight = New System.Windows.Forms.Panel()
        Me.BorderTop = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSourceCodeTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnPinToolstripmenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PinTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloneTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseThisTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllTabsButThisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllTabsLikeThisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BookmarkThisTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarksAllTabs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearRecentTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecentlyClosedTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabClose = New System.Windows.Forms.PictureBox()
        Me.TabImage = New System.Windows.Forms.PictureBox()
        Me.Animator1 = New AnimatorNS.Animator(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.TabClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseTimer
        '
        Me.CloseTimer.Interval = 1
        '
        'BorderLeft
        '
        Me.BorderLeft.BackColor = System.Drawing.Color.Silver
        Me.Animator1.SetDecoration(Me.BorderLeft, AnimatorNS.DecorationType.None)
        Me.BorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.BorderLeft.Name = "BorderLeft"
        Me.BorderLeft.Size = New System.Drawing.Size(1, 30)
        Me.BorderLeft.TabIndex = 3
        Me.BorderLeft.Visible = False
        '
        'BorderRight
        '
        Me.BorderRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderRight.BackColor = System.Drawing.Color.Silver
        Me.Animator1.SetDecoration(Me.BorderRight, AnimatorNS.DecorationType.None)
        Me.BorderRight.Location = New System.Drawing.Point(279, 0)
        Me.BorderRight.Name = "BorderRight"
        Me.BorderRight.Size = New System.Drawing.Size(1, 30)
        Me.BorderRight.TabIndex = 4
        Me.BorderRight.Visible = False
        '
        'BorderTop
        '
        Me.BorderTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderTop.BackColor = System.Drawing.Color.Silver
        Me.Animator1.SetDecoration(Me.BorderTop, AnimatorNS.DecorationType.None)
        Me.BorderTop.Location = New System.Drawing.Point(0, 0)
        Me.BorderTop.Name = "BorderTop"
        Me.BorderTop.Size = New System.Drawing.Size(280, 1)
        Me.BorderTop.TabIndex = 4
        Me.BorderTop.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.Animator1.SetDecoration(Me.ContextMenuStrip1, AnimatorNS.DecorationType.None)
        Me.ContextMenuStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTabToolStripMenuItem, Me.NewSourceCodeTabToolStripMenuItem, Me.TabCenterToolStripMenuItem, Me.ToolStripSeparator1, Me.ReloadToolStripMenuItem, Me.UnPinToolstripmenuitem, Me.PinTabToolStripMenuItem, Me.CloneTabToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseThisTabToolStripMenuItem, Me.CloseAllTabsButThisToolStripMenuItem, Me.ClearAllTabsLikeThisToolStripMenuItem, Me.CloseAllTabsToolStripMenuItem, Me.ToolStripSeparator3, Me.BookmarkThisTabToolStripMenuItem, Me.BookmarksAllTabs, Me.ToolStripSeparator4, Me.ClearRecentTabsToolStripMenuItem, Me.RecentlyClosedTabsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 358)
        '
        'NewTabToolStripMenuItem
        '
        Me.NewTabToolStripMenuItem.Name = "NewTabToolStripMenuItem"
        Me.NewTabToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.NewTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewTabToolStripMenuItem.Text = "New tab"
        '
        'NewSourceCodeTabToolStripMenuItem
        '
        Me.NewSourceCodeTabToolStripMenuItem.Name = "NewSourceCodeTabToolStripMenuItem"
        Me.NewSourceCodeTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewSourceCodeTabToolStripMenuItem.Text = "New source code tab"
        '
        'TabCenterToolStripMenuItem
        '
        Me.TabCenterToolStripMenuItem.Name = "TabCenterToolStripMenuItem"
        Me.TabCenterToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.TabCenterToolStripMenuItem.Text = "Manage tabs..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(187, 6)
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'UnPinToolstripmenuitem
        '
        Me.UnPinToolstripmenuitem.Name = "UnPinToolstripmenuitem"
        Me.UnPinToolstripmenuitem.Size = New System.Drawing.Size(190, 22)
        Me.UnPinToolstripmenuitem.Text = "Unpin tab"
        '
        'PinTabToolStripMenuItem
        '
        Me.PinTabToolStripMenuItem.Name = "PinTabToolStripMenuItem"
        Me.PinTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PinTabToolStripMenuItem.Text = "Pin tab"
        Me.PinTabToolStripMenuItem.Visible = False
        '
        'CloneTabToolStripMenuItem
        '
        Me.CloneTabToolStripMenuItem.Enabled = False
        Me.CloneTabToolStripMenuItem.Name = "CloneTabToolStripMenuItem"
        Me.CloneTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CloneTabToolStripMenuItem.Text = "Clone tab"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'CloseThisTabToolStripMenuItem
        '
        Me.CloseThisTabToolStripMenuItem.Name = "CloseThisTabToolStripMenuItem"
        Me.CloseThisTabToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.CloseThisTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CloseThisTabToolStripMenuItem.Text = "Close this tab"
        '
        'CloseAllTabsButThisToolStripMenuItem
        '
        Me.CloseAllTabsButThisToolStripMenuItem.Name = "CloseAllTabsButThisToolStripMenuItem"
        Me.CloseAllTabsButThisToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CloseAllTabsButThisToolStripMenuItem.Text = "Close all other tabs"
        '
        'ClearAllTabsLikeThisToolStripMenuItem
        '
        Me.ClearAllTabsLikeThisToolStripMenuItem.Name = "ClearAllTabsLikeThisToolStripMenuItem"
        Me.ClearAllTabsLikeThisToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ClearAllTabsLikeThisToolStripMenuItem.Text = "Close all tabs like this"
        '
        'CloseAllTabsToolStripMenuItem
        '
        Me.CloseAllTabsToolStripMenuItem.Name = "CloseAllTabsToolStripMenuItem"
        Me.CloseAllTabsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CloseAllTabsToolStripMenuItem.Text = "Close all tabs"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        '
        'BookmarkThisTabToolStripMenuItem
        '
        Me.BookmarkThisTabToolStripMenuItem.Name = "BookmarkThisTabToolStripMenuItem"
        Me.BookmarkThisTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.BookmarkThisTabToolStripMenuItem.Text = "Bookmark this tab"
        '
        'BookmarksAllTabs
        '
        Me.BookmarksAllTabs.Name = "BookmarksAllTabs"
        Me.BookmarksAllTabs.Size = New System.Drawing.Size(190, 22)
        Me.BookmarksAllTabs.Text = "Bookmark all tabs"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(187, 6)
        '
        'ClearRecentTabsToolStripMenuItem
        '
        Me.ClearRecentTabsToolStripMenuItem.Name = "ClearRecentTabsToolStripMenuItem"
        Me.ClearRecentTabsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ClearRecentTabsToolStripMenuItem.Text = "Clear recent tabs"
        '
        'RecentlyClosedTabsToolStripMenuItem
        '
        Me.RecentlyClosedTabsToolStripMenuItem.Name = "RecentlyClosedTabsToolStripMenuItem"
        Me.RecentlyClosedTabsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.RecentlyClosedTabsToolStripMenuItem.Text = "Recently closed tabs"
        '
        'TabClose
        '
        Me.TabClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabClose.BackColor = System.Drawing.Color.Transparent
        Me.Animator1.SetDecoration(Me.TabClose, AnimatorNS.DecorationType.None)
        Me.TabClose.Image = Global.LanneVan.My.Resources.Resources.closetabicon
        Me.TabClose.Location = New System.Drawing.Point(265, 9)
        Me.TabClose.Name = "TabClose"
        Me.TabClose.Size = New System.Drawing.Size(10, 10)
        Me.TabClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TabClose.TabIndex = 2
        Me.TabClose.TabStop = False
        '
        'TabImage
        '
        Me.TabImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabImage.BackColor = System.Drawing.Color.Transparent
        Me.TabImage.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Animator1.SetDecoration(Me.TabImage, AnimatorNS.DecorationType.None)
        Me.TabImage.Image = Global.LanneVan.My.Resources.Resources.MelvaTra
        Me.TabImage.Location = New System.Drawing.Point(8, 7)
        Me.TabImage.Name = "TabImage"
        Me.TabImage.Size = New System.Drawing.Size(16, 16)
        Me.TabImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabImage.TabIndex = 0
        Me.TabImage.TabStop = False
        '
        'Animator1
        '
        Me.Animator1.AnimationType = AnimatorNS.AnimationType.HorizSlide
        Me.Animator1.Cursor = Nothing
        Animation1.AnimateOnlyDifferences = True
        Animation1.BlindCoeff = CType(resources.GetObject("Animation1.BlindCoeff"), System.Drawing.PointF)
        Animation1.LeafCoeff = 0!
        Animation1.MaxTime = 1.0!
        Animation1.MinTime = 0!
        Animation1.MosaicCoeff = CType(resources.GetObject("Animation1.MosaicCoeff"), System.Drawing.PointF)
        Animation1.MosaicShift = CType(resources.GetObject("Animation1.MosaicShift"), System.Drawing.PointF)
        Animation1.MosaicSize = 0
        Animation1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Animation1.RotateCoeff = 0!
        Animation1.RotateLimit = 0!
        Animation1.ScaleCoeff = CType(resources.GetObject("Animation1.ScaleCoeff"), System.Drawing.PointF)
        Animation1.SlideCoeff = CType(resources.GetObject("Animation1.SlideCoeff"), System.Drawing.PointF)
        Animation1.TimeCoeff = 0!
        Animation1.TransparencyCoeff = 0!
        Me.Animator1.DefaultAnimation = Animation1
        '
        'Tab
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.BorderTop)
        Me.Controls.Add(Me.BorderRight)
        Me.Controls.Add(Me.BorderLeft)
        Me.Controls.Add(Me.TabClose)
        Me.Controls.Add(Me.TabImage)
        Me.Animator1.SetDecoration(Me, AnimatorNS.DecorationType.None)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Tab"
        Me.Size = New System.Drawing.Size(280, 28)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.TabClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabImage As System.Windows.Forms.PictureBox
    Friend WithEvents TabClose As System.Windows.Forms.PictureBox
    Friend WithEvents CloseTimer As System.Windows.Forms.Timer
    Friend WithEvents BorderLeft As System.Windows.Forms.Panel
    Friend WithEvents BorderRight As System.Windows.Forms.Panel
    Friend WithEvents BorderTop As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseThisTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloneTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseAllTabsButThisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllTabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BookmarkThisTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecentlyClosedTabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarksAllTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllTabsLikeThisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearRecentTabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnPinToolstripmenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewSourceCodeTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Animator1 As AnimatorNS.Animator

End Class
