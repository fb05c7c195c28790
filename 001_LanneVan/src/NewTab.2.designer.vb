Partial Class NewTab
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents dashboard As LanneVan.ExButton
    Friend WithEvents urlbar As System.Windows.Forms.TextBox
    Friend WithEvents passwords As LanneVan.ExButton
    Friend WithEvents fav As LanneVan.ExButton
    Friend WithEvents pginfo As System.Windows.Forms.PictureBox
    Friend WithEvents urlbarpanel As System.Windows.Forms.Panel
    Public WithEvents browser As Awesomium.Windows.Forms.WebControl
    Friend WithEvents favbar As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents back As LanneVan.ExButton
    Friend WithEvents ExtensionsPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents forward As LanneVan.ExButton
    Friend WithEvents homepage As LanneVan.ExButton
    Friend WithEvents refreshpage As LanneVan.ExButton
    Friend WithEvents ExtensionLauncher As LanneVan.ExButton
    Friend WithEvents abmenubtn As LanneVan.ExButton
    Friend WithEvents LoadIconTimer As System.Windows.Forms.Timer
    Friend WithEvents FaviconGrabberTab As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolTipLab As System.Windows.Forms.Label
    Friend WithEvents SuggestionGetter As System.ComponentModel.BackgroundWorker
    Friend WithEvents ExtensionGrabber As System.ComponentModel.BackgroundWorker
    Friend WithEvents BrowserContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenInNewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLinkURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenImageInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseImageAsThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SearchGoogleForToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslateThisPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadSelectedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewPageSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewPageInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
