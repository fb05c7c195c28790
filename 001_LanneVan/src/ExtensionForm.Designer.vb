<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtensionForm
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
        Dim preferences As Awesomium.Core.WebPreferences = New Awesomium.Core.WebPreferences(True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtensionForm))
        Me.browser = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.WebSessionProvider1 = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.SuspendLayout()
        '
        'browser
        '
        Me.browser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.browser.Location = New System.Drawing.Point(3, 11)
        Me.browser.Margin = New System.Windows.Forms.Padding(10)
        Me.browser.Size = New System.Drawing.Size(384, 292)
        Me.browser.Source = New System.Uri("file:///c:/melvatra/newtab/blank.html", System.UriKind.Absolute)
        Me.browser.SynchronousMessageTimeout = 200
        Me.browser.TabIndex = 0
        Me.browser.ViewType = Awesomium.Core.WebViewType.Offscreen
        '
        'WebSessionProvider1
        '
        Me.WebSessionProvider1.DataPath = AppSettings.AddonBasePath & "\data"
        preferences.CanScriptsAccessClipboard = True
        preferences.CustomCSS = "body{overflow:hidden}"
        preferences.Databases = True
        preferences.EnableGPUAcceleration = True
        preferences.FileAccessFromFileURL = True
        preferences.SmoothScrolling = True
        preferences.UniversalAccessFromFileURL = True
        preferences.WebGL = True
        Me.WebSessionProvider1.Preferences = preferences
        Me.WebSessionProvider1.Views.Add(CType(Me.browser, Awesomium.Core.IWebView))
        '
        'ExtensionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(390, 306)
        Me.Controls.Add(Me.browser)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ExtensionForm"
        Me.Padding = New System.Windows.Forms.Padding(3, 11, 3, 3)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extension"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebSessionProvider1 As Awesomium.Windows.Forms.WebSessionProvider
    Friend WithEvents browser As Awesomium.Windows.Forms.WebControl
End Class
