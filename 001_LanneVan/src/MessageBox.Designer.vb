<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageBox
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
        Me.OK_Button = New LanneVan.ExButton()
        Me.Cancel_Button = New LanneVan.ExButton()
        Me.CloseBtn = New LanneVan.ExButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Messagelab = New System.Windows.Forms.RichTextBox()
        Me.Titlelab = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.ButtonScheme = LanneVan.ExButton.ButtonType.Primary
        Me.OK_Button.CenterImage = False
        Me.OK_Button.CornerRadius = 0
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.OK_Button.ForeColor = System.Drawing.Color.White
        Me.OK_Button.HoverBorder = System.Drawing.Color.Transparent
        Me.OK_Button.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.OK_Button.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.OK_Button.IsExtension = False
        Me.OK_Button.Location = New System.Drawing.Point(207, 191)
        Me.OK_Button.MouseDownBorder = System.Drawing.Color.Transparent
        Me.OK_Button.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.OK_Button.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.NormalBorder = System.Drawing.Color.Transparent
        Me.OK_Button.NormalColor1 = System.Drawing.Color.DodgerBlue
        Me.OK_Button.NormalColor2 = System.Drawing.Color.DodgerBlue
        Me.OK_Button.ScaleImageDown = True
        Me.OK_Button.Size = New System.Drawing.Size(113, 33)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.TextCentered = True
        Me.OK_Button.UserPainted = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.ButtonScheme = LanneVan.ExButton.ButtonType.Simple
        Me.Cancel_Button.CenterImage = False
        Me.Cancel_Button.CornerRadius = 0
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.HoverBorder = System.Drawing.Color.Silver
        Me.Cancel_Button.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.Cancel_Button.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.Cancel_Button.IsExtension = False
        Me.Cancel_Button.Location = New System.Drawing.Point(326, 191)
        Me.Cancel_Button.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.Cancel_Button.MouseDownColor1 = System.Drawing.Color.Silver
        Me.Cancel_Button.MouseDownColor2 = System.Drawing.Color.Silver
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.NormalBorder = System.Drawing.Color.Silver
        Me.Cancel_Button.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.Cancel_Button.NormalColor2 = System.Drawing.SystemColors.Control
        Me.Cancel_Button.ScaleImageDown = True
        Me.Cancel_Button.Size = New System.Drawing.Size(113, 33)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "CANCEL"
        Me.Cancel_Button.TextCentered = True
        Me.Cancel_Button.UserPainted = False
        '
        'CloseBtn
        '
        Me.CloseBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CloseBtn.ButtonScheme = LanneVan.ExButton.ButtonType.Custom
        Me.CloseBtn.CenterImage = False
        Me.CloseBtn.CornerRadius = 0
        Me.CloseBtn.HoverBorder = System.Drawing.Color.Red
        Me.CloseBtn.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CloseBtn.HoverColor2 = System.Drawing.Color.MistyRose
        Me.CloseBtn.Image = My.Resources.Resources.close
        Me.CloseBtn.IsExtension = False
        Me.CloseBtn.Location = New System.Drawing.Point(415, 10)
        Me.CloseBtn.MouseDownBorder = System.Drawing.Color.Silver
        Me.CloseBtn.MouseDownColor1 = System.Drawing.SystemColors.Control
        Me.CloseBtn.MouseDownColor2 = System.Drawing.SystemColors.Control
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.NormalBorder = System.Drawing.Color.Transparent
        Me.CloseBtn.NormalColor1 = System.Drawing.Color.White
        Me.CloseBtn.NormalColor2 = System.Drawing.Color.White
        Me.CloseBtn.ScaleImageDown = True
        Me.CloseBtn.Size = New System.Drawing.Size(25, 25)
        Me.CloseBtn.TabIndex = 1
        Me.CloseBtn.TextCentered = True
        Me.CloseBtn.UserPainted = False
        Me.CloseBtn.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.CloseBtn)
        Me.Panel1.Controls.Add(Me.OK_Button)
        Me.Panel1.Controls.Add(Me.Messagelab)
        Me.Panel1.Controls.Add(Me.Cancel_Button)
        Me.Panel1.Controls.Add(Me.Titlelab)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(451, 231)
        Me.Panel1.TabIndex = 2
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(12, 197)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(158, 23)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Prevent more dialogs"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Messagelab
        '
        Me.Messagelab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messagelab.BackColor = System.Drawing.Color.White
        Me.Messagelab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Messagelab.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Messagelab.ForeColor = System.Drawing.Color.Gray
        Me.Messagelab.Location = New System.Drawing.Point(17, 53)
        Me.Messagelab.Margin = New System.Windows.Forms.Padding(8)
        Me.Messagelab.Name = "Messagelab"
        Me.Messagelab.ReadOnly = True
        Me.Messagelab.Size = New System.Drawing.Size(417, 132)
        Me.Messagelab.TabIndex = 2
        Me.Messagelab.Text = "Description goes here"
        '
        'Titlelab
        '
        Me.Titlelab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Titlelab.AutoEllipsis = True
        Me.Titlelab.BackColor = System.Drawing.Color.White
        Me.Titlelab.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.Titlelab.Location = New System.Drawing.Point(12, 10)
        Me.Titlelab.Margin = New System.Windows.Forms.Padding(8)
        Me.Titlelab.Name = "Titlelab"
        Me.Titlelab.Size = New System.Drawing.Size(392, 32)
        Me.Titlelab.TabIndex = 1
        Me.Titlelab.Text = "Title"
        Me.Titlelab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.MelvaTra
        Me.PictureBox1.Location = New System.Drawing.Point(17, 13)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 29)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'MessageBox
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(451, 231)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(451, 241)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(451, 220)
        Me.Name = "MessageBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As LanneVan.ExButton
    Friend WithEvents Cancel_Button As LanneVan.ExButton
    Friend WithEvents CloseBtn As LanneVan.ExButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Messagelab As System.Windows.Forms.RichTextBox
    Friend WithEvents Titlelab As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
