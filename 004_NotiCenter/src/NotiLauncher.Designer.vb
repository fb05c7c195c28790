<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotiLauncher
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.actions = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.notifications = New System.Windows.Forms.FlowLayoutPanel()
        Me.ExButton1 = New NotiCenter.ExButton()
        Me.ExButton3 = New NotiCenter.ExButton()
        Me.ExButton2 = New NotiCenter.ExButton()
        Me.ExButton5 = New NotiCenter.ExButton()
        Me.ExButton4 = New NotiCenter.ExButton()
        Me.actions.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Start:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.Label2.Location = New System.Drawing.Point(9, 205)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "MelvaTra not starting?"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'actions
        '
        Me.actions.Controls.Add(Me.ExButton1)
        Me.actions.Controls.Add(Me.ExButton3)
        Me.actions.Controls.Add(Me.Label2)
        Me.actions.Controls.Add(Me.Label1)
        Me.actions.Controls.Add(Me.ExButton2)
        Me.actions.Location = New System.Drawing.Point(12, 61)
        Me.actions.Name = "actions"
        Me.actions.Size = New System.Drawing.Size(306, 309)
        Me.actions.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ExButton5)
        Me.Panel2.Controls.Add(Me.ExButton4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(710, 43)
        Me.Panel2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(12, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Notification Center"
        '
        'notifications
        '
        Me.notifications.AutoScroll = True
        Me.notifications.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.notifications.Location = New System.Drawing.Point(325, 61)
        Me.notifications.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.notifications.Name = "notifications"
        Me.notifications.Padding = New System.Windows.Forms.Padding(6, 6, 0, 0)
        Me.notifications.Size = New System.Drawing.Size(329, 309)
        Me.notifications.TabIndex = 7
        Me.notifications.WrapContents = False
        '
        'ExButton1
        '
        Me.ExButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton1.Image = My.Resources.Resources.MelvaTra
        Me.ExButton1.Location = New System.Drawing.Point(13, 49)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.Size = New System.Drawing.Size(281, 65)
        Me.ExButton1.TabIndex = 0
        Me.ExButton1.Text = "MelvaTra"
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton3.Image = My.Resources.Resources.nuclear
        Me.ExButton3.Location = New System.Drawing.Point(13, 232)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.Size = New System.Drawing.Size(281, 65)
        Me.ExButton3.TabIndex = 4
        Me.ExButton3.Text = "Revive"
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.Image = My.Resources.Resources.applauncher
        Me.ExButton2.Location = New System.Drawing.Point(13, 120)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.Size = New System.Drawing.Size(281, 65)
        Me.ExButton2.TabIndex = 2
        Me.ExButton2.Text = "App Center"
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ExButton5
        '
        Me.ExButton5.CornerRadius = 0
        Me.ExButton5.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExButton5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton5.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton5.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton5.Image = My.Resources.Resources.clearall
        Me.ExButton5.Location = New System.Drawing.Point(510, 0)
        Me.ExButton5.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton5.Name = "ExButton5"
        Me.ExButton5.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton5.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExButton5.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExButton5.Size = New System.Drawing.Size(100, 43)
        Me.ExButton5.TabIndex = 4
        Me.ExButton5.Text = "       Clear"
        Me.ExButton5.UserPainted = False
        Me.ExButton5.UseVisualStyleBackColor = True
        '
        'ExButton4
        '
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExButton4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ExButton4.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton4.Image = My.Resources.Resources.notifations
        Me.ExButton4.Location = New System.Drawing.Point(610, 0)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.Silver
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton4.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExButton4.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ExButton4.Size = New System.Drawing.Size(100, 43)
        Me.ExButton4.TabIndex = 3
        Me.ExButton4.Text = "       Show"
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = True
        '
        'NotiLauncher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(710, 429)
        Me.ControlBox = False
        Me.Controls.Add(Me.notifications)
        Me.Controls.Add(Me.actions)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.MinimumSize = New System.Drawing.Size(360, 400)
        Me.Name = "NotiLauncher"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.actions.ResumeLayout(False)
        Me.actions.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExButton1 As NotiCenter.ExButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExButton2 As NotiCenter.ExButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ExButton3 As NotiCenter.ExButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents actions As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ExButton4 As NotiCenter.ExButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents notifications As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ExButton5 As NotiCenter.ExButton

End Class
