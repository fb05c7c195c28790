<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DownloadPanel))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CustomProgressBar1 = New LanneVan.CustomProgressBar()
        Me.Open = New LanneVan.ExButton()
        Me.ShowFolder = New LanneVan.ExButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(69, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 30)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Downloads"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.cloud_download
        Me.PictureBox1.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 47)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(492, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(14, 23)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Cancel download")
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(74, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(255, 19)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Calculating time remaining..."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CustomProgressBar1
        '
        Me.CustomProgressBar1.BorderColor = System.Drawing.Color.Transparent
        Me.CustomProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomProgressBar1.Location = New System.Drawing.Point(0, 56)
        Me.CustomProgressBar1.Name = "CustomProgressBar1"
        Me.CustomProgressBar1.Progress = 10
        Me.CustomProgressBar1.ProgressColor = System.Drawing.Color.LimeGreen
        Me.CustomProgressBar1.Size = New System.Drawing.Size(509, 2)
        Me.CustomProgressBar1.TabIndex = 10
        Me.CustomProgressBar1.TextColor = System.Drawing.Color.White
        Me.CustomProgressBar1.TextDisplayed = Nothing
        '
        'Open
        '
        Me.Open.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Open.CornerRadius = 0
        Me.Open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Open.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Open.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Open.HoverBorder = System.Drawing.Color.Transparent
        Me.Open.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Open.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.Open.Location = New System.Drawing.Point(346, 32)
        Me.Open.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.Open.MouseDownColor1 = System.Drawing.Color.White
        Me.Open.MouseDownColor2 = System.Drawing.Color.White
        Me.Open.Name = "Open"
        Me.Open.NormalBorder = System.Drawing.Color.Transparent
        Me.Open.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Open.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.Open.Size = New System.Drawing.Size(65, 23)
        Me.Open.TabIndex = 16
        Me.Open.Text = "Open"
        Me.Open.UserPainted = False
        Me.Open.UseVisualStyleBackColor = True
        Me.Open.Visible = False
        '
        'ShowFolder
        '
        Me.ShowFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowFolder.CornerRadius = 0
        Me.ShowFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShowFolder.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ShowFolder.HoverBorder = System.Drawing.Color.Transparent
        Me.ShowFolder.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.Location = New System.Drawing.Point(417, 32)
        Me.ShowFolder.MouseDownBorder = System.Drawing.SystemColors.ControlDark
        Me.ShowFolder.MouseDownColor1 = System.Drawing.Color.White
        Me.ShowFolder.MouseDownColor2 = System.Drawing.Color.White
        Me.ShowFolder.Name = "ShowFolder"
        Me.ShowFolder.NormalBorder = System.Drawing.Color.Transparent
        Me.ShowFolder.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.ShowFolder.Size = New System.Drawing.Size(89, 23)
        Me.ShowFolder.TabIndex = 15
        Me.ShowFolder.Text = "Show in Folder"
        Me.ShowFolder.UserPainted = False
        Me.ShowFolder.UseVisualStyleBackColor = True
        Me.ShowFolder.Visible = False
        '
        'DownloadPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Open)
        Me.Controls.Add(Me.ShowFolder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.CustomProgressBar1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "DownloadPanel"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.Size = New System.Drawing.Size(509, 59)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CustomProgressBar1 As LanneVan.CustomProgressBar
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Open As LanneVan.ExButton
    Friend WithEvents ShowFolder As LanneVan.ExButton

End Class
