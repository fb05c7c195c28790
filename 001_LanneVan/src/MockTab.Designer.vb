<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MockTab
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
        Me.TabClose = New System.Windows.Forms.PictureBox()
        CType(Me.TabClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabClose
        '
        Me.TabClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabClose.BackColor = System.Drawing.Color.Transparent
        Me.TabClose.Image = Global.LanneVan.My.Resources.Resources.closetabicon
        Me.TabClose.Location = New System.Drawing.Point(349, 11)
        Me.TabClose.Name = "TabClose"
        Me.TabClose.Size = New System.Drawing.Size(8, 8)
        Me.TabClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabClose.TabIndex = 3
        Me.TabClose.TabStop = False
        '
        'MockTab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabClose)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Name = "MockTab"
        Me.Size = New System.Drawing.Size(366, 124)
        CType(Me.TabClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabClose As System.Windows.Forms.PictureBox
End Class
