<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SSMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SSMain))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ExButton1 = New LanneVan.ExButton()
        Me.ExButton2 = New LanneVan.ExButton()
        Me.ExButton3 = New LanneVan.ExButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "How would you like to take your screenshot?"
        '
        'ExButton1
        '
        Me.ExButton1.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton1.CenterImage = False
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ExButton1.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton1.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton1.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton1.IsExtension = False
        Me.ExButton1.Location = New System.Drawing.Point(12, 61)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton1.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton1.ScaleImageDown = True
        Me.ExButton1.Size = New System.Drawing.Size(150, 40)
        Me.ExButton1.TabIndex = 1
        Me.ExButton1.Text = "Full-screen"
        Me.ExButton1.TextCentered = True
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'ExButton2
        '
        Me.ExButton2.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton2.CenterImage = False
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton2.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton2.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton2.IsExtension = False
        Me.ExButton2.Location = New System.Drawing.Point(168, 61)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton2.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton2.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(150, 40)
        Me.ExButton2.TabIndex = 2
        Me.ExButton2.Text = "Browser-window"
        Me.ExButton2.TextCentered = True
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ExButton3
        '
        Me.ExButton3.ButtonScheme = LanneVan.ExButton.ButtonType.Secondary
        Me.ExButton3.CenterImage = False
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ExButton3.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton3.HoverBorder = System.Drawing.Color.DodgerBlue
        Me.ExButton3.HoverColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.HoverColor2 = System.Drawing.Color.AliceBlue
        Me.ExButton3.IsExtension = False
        Me.ExButton3.Location = New System.Drawing.Point(324, 61)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.DarkGray
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.Silver
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.Silver
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.Silver
        Me.ExButton3.NormalColor1 = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.NormalColor2 = System.Drawing.SystemColors.Control
        Me.ExButton3.ScaleImageDown = True
        Me.ExButton3.Size = New System.Drawing.Size(150, 40)
        Me.ExButton3.TabIndex = 3
        Me.ExButton3.Text = "Click and drag"
        Me.ExButton3.TextCentered = True
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'SSMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(485, 113)
        Me.Controls.Add(Me.ExButton3)
        Me.Controls.Add(Me.ExButton2)
        Me.Controls.Add(Me.ExButton1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "SSMain"
        Me.Text = "Take a screenshot"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExButton1 As LanneVan.ExButton
    Friend WithEvents ExButton2 As LanneVan.ExButton
    Friend WithEvents ExButton3 As LanneVan.ExButton
End Class
