<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadInstance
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
        Me.ShowFolder = New LanneVan.ExButton()
        Me.Open = New LanneVan.ExButton()
        Me.Cancel = New LanneVan.ExButton()
        Me.Icon = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DName = New System.Windows.Forms.Label()
        Me.progress = New LanneVan.CircleProgress()
        Me.mbs = New System.Windows.Forms.Label()
        CType(Me.Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShowFolder
        '
        Me.ShowFolder.CornerRadius = 0
        Me.ShowFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowFolder.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ShowFolder.HoverBorder = System.Drawing.Color.Transparent
        Me.ShowFolder.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.Location = New System.Drawing.Point(241, 44)
        Me.ShowFolder.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ShowFolder.MouseDownColor1 = System.Drawing.Color.White
        Me.ShowFolder.MouseDownColor2 = System.Drawing.Color.White
        Me.ShowFolder.Name = "ShowFolder"
        Me.ShowFolder.NormalBorder = System.Drawing.Color.Transparent
        Me.ShowFolder.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.Size = New System.Drawing.Size(89, 23)
        Me.ShowFolder.TabIndex = 0
        Me.ShowFolder.Text = "Show in Folder"
        Me.ShowFolder.UserPainted = False
        Me.ShowFolder.UseVisualStyleBackColor = True
        Me.ShowFolder.Visible = False
        '
        'Open
        '
        Me.Open.CornerRadius = 0
        Me.Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Open.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Open.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Open.HoverBorder = System.Drawing.Color.Transparent
        Me.Open.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Open.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.Open.Location = New System.Drawing.Point(170, 44)
        Me.Open.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.Open.MouseDownColor1 = System.Drawing.Color.White
        Me.Open.MouseDownColor2 = System.Drawing.Color.White
        Me.Open.Name = "Open"
        Me.Open.NormalBorder = System.Drawing.Color.Transparent
        Me.Open.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Open.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.Open.Size = New System.Drawing.Size(65, 23)
        Me.Open.TabIndex = 2
        Me.Open.Text = "Open"
        Me.Open.UserPainted = False
        Me.Open.UseVisualStyleBackColor = True
        Me.Open.Visible = False
        '
        'Cancel
        '
        Me.Cancel.CornerRadius = 0
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Cancel.ForeColor = System.Drawing.Color.Red
        Me.Cancel.HoverBorder = System.Drawing.Color.Transparent
        Me.Cancel.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Cancel.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.Cancel.Location = New System.Drawing.Point(265, 44)
        Me.Cancel.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.Cancel.MouseDownColor1 = System.Drawing.Color.White
        Me.Cancel.MouseDownColor2 = System.Drawing.Color.White
        Me.Cancel.Name = "Cancel"
        Me.Cancel.NormalBorder = System.Drawing.Color.Transparent
        Me.Cancel.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Cancel.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.Cancel.Size = New System.Drawing.Size(65, 23)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UserPainted = False
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Icon
        '
        Me.Icon.BackColor = System.Drawing.Color.Transparent
        Me.Icon.Image = My.Resources.MelvaTra
        Me.Icon.Location = New System.Drawing.Point(17, 14)
        Me.Icon.Margin = New System.Windows.Forms.Padding(14)
        Me.Icon.Name = "Icon"
        Me.Icon.Size = New System.Drawing.Size(40, 42)
        Me.Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Icon.TabIndex = 1
        Me.Icon.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'DName
        '
        Me.DName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DName.BackColor = System.Drawing.Color.Transparent
        Me.DName.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.DName.Location = New System.Drawing.Point(71, 3)
        Me.DName.Name = "DName"
        Me.DName.Size = New System.Drawing.Size(259, 38)
        Me.DName.TabIndex = 10
        Me.DName.Text = "DownloadName"
        Me.DName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'progress
        '
        Me.progress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.progress.BorderColor = System.Drawing.Color.Transparent
        Me.progress.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.progress.Location = New System.Drawing.Point(5, 4)
        Me.progress.Margin = New System.Windows.Forms.Padding(7, 9, 7, 9)
        Me.progress.Name = "progress"
        Me.progress.Progress = 10
        Me.progress.ProgressColor = System.Drawing.Color.DodgerBlue
        Me.progress.Size = New System.Drawing.Size(60, 60)
        Me.progress.TabIndex = 11
        Me.progress.TextColor = System.Drawing.Color.DimGray
        Me.progress.TextDisplayed = Nothing
        '
        'mbs
        '
        Me.mbs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mbs.BackColor = System.Drawing.Color.Transparent
        Me.mbs.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.mbs.Location = New System.Drawing.Point(75, 46)
        Me.mbs.Name = "mbs"
        Me.mbs.Size = New System.Drawing.Size(89, 18)
        Me.mbs.TabIndex = 12
        Me.mbs.Text = "0 mb/s"
        Me.mbs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DownloadInstance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.mbs)
        Me.Controls.Add(Me.progress)
        Me.Controls.Add(Me.DName)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Open)
        Me.Controls.Add(Me.ShowFolder)
        Me.Controls.Add(Me.Icon)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.MaximumSize = New System.Drawing.Size(335, 70)
        Me.MinimumSize = New System.Drawing.Size(335, 70)
        Me.Name = "DownloadInstance"
        Me.Size = New System.Drawing.Size(335, 70)
        CType(Me.Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShowFolder As ExButton
    Friend WithEvents Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Open As ExButton
    Friend WithEvents Cancel As ExButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DName As System.Windows.Forms.Label
    Friend WithEvents progress As LanneVan.CircleProgress
    Friend WithEvents mbs As System.Windows.Forms.Label
End Class
