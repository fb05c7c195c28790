<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Downloader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Downloader))
        Me.cancelbtn = New ExButton()
        Me.downloadbtn = New ExButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.status = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cancelbtn
        '
        Me.cancelbtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cancelbtn.ButtonScheme = ExButton.ButtonType.Simple
        Me.cancelbtn.CornerRadius = 0
        Me.cancelbtn.ForeColor = System.Drawing.Color.Black
        Me.cancelbtn.HoverBorder = System.Drawing.Color.Silver
        Me.cancelbtn.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.cancelbtn.HoverColor2 = System.Drawing.Color.WhiteSmoke
        Me.cancelbtn.Location = New System.Drawing.Point(282, 129)
        Me.cancelbtn.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.cancelbtn.MouseDownColor1 = System.Drawing.Color.Silver
        Me.cancelbtn.MouseDownColor2 = System.Drawing.Color.Silver
        Me.cancelbtn.Name = "cancelbtn"
        Me.cancelbtn.NormalBorder = System.Drawing.Color.Silver
        Me.cancelbtn.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.cancelbtn.NormalColor2 = System.Drawing.SystemColors.Control
        Me.cancelbtn.ScaleImageDown = True
        Me.cancelbtn.Size = New System.Drawing.Size(85, 34)
        Me.cancelbtn.TabIndex = 0
        Me.cancelbtn.Text = "Cancel"
        Me.cancelbtn.UserPainted = False
        Me.cancelbtn.UseVisualStyleBackColor = True
        '
        'downloadbtn
        '
        Me.downloadbtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.downloadbtn.ButtonScheme = ExButton.ButtonType.Secondary
        Me.downloadbtn.CornerRadius = 0
        Me.downloadbtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.downloadbtn.ForeColor = System.Drawing.Color.DodgerBlue
        Me.downloadbtn.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.downloadbtn.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.downloadbtn.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.downloadbtn.Location = New System.Drawing.Point(173, 129)
        Me.downloadbtn.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.downloadbtn.MouseDownColor1 = System.Drawing.Color.Silver
        Me.downloadbtn.MouseDownColor2 = System.Drawing.Color.Silver
        Me.downloadbtn.Name = "downloadbtn"
        Me.downloadbtn.NormalBorder = System.Drawing.Color.Silver
        Me.downloadbtn.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.downloadbtn.NormalColor2 = System.Drawing.SystemColors.Control
        Me.downloadbtn.ScaleImageDown = True
        Me.downloadbtn.Size = New System.Drawing.Size(103, 34)
        Me.downloadbtn.TabIndex = 1
        Me.downloadbtn.Text = "Download"
        Me.downloadbtn.UserPainted = False
        Me.downloadbtn.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBox1.Location = New System.Drawing.Point(110, 62)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(257, 23)
        Me.TextBox1.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBox2.Location = New System.Drawing.Point(110, 94)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(180, 23)
        Me.TextBox2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(7, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "From (URL):"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.status)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cancelbtn)
        Me.Panel1.Controls.Add(Me.downloadbtn)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(379, 175)
        Me.Panel1.TabIndex = 5
        '
        'status
        '
        Me.status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.status.ForeColor = System.Drawing.Color.DimGray
        Me.status.Location = New System.Drawing.Point(12, 129)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(155, 34)
        Me.status.TabIndex = 9
        Me.status.Text = "Ready"
        Me.status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(379, 47)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "File Downloader"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(289, 93)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 25)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Browse..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(9, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 21)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Save Path: "
        '
        'Downloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.downloadbtn
        Me.ClientSize = New System.Drawing.Size(379, 175)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Downloader"
        Me.TransparencyKey = System.Drawing.Color.DarkSlateBlue
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cancelbtn As ExButton
    Friend WithEvents downloadbtn As ExButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents status As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
