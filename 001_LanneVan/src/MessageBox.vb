' A modal message dialog that shows a title, a text, an image and one or two buttons over a
' backing form sized to the caller, and returns the pressed button as a DialogResult. ShowMessage
' fills the default instance, shows MainForm's backform over the caller form, then shows this
' dialog modally with that backform as owner. Load centres the dialog on the caller, and
' FormClosed hides the backform again. CreateParams checks desktop composition before the window
' is created: with composition off it adds a drop-shadow class style, and with it on WndProc
' extends the DWM frame on non-client paint.
Partial Public Class MessageBox
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With the checkbox ticked, OK returns Ignore instead of OK, so the caller can tell an OK
        ' with the box ticked from a plain OK.
        If CheckBox1.Checked = True Then
            Me.DialogResult = DialogResult.Ignore
            Me.Close()
        Else
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Const HTCAPTION As Integer = 2
    Private Const HTLEFT As Integer = 10
    Private Const HTRIGHT As Integer = 11
    Private Const HTTOP As Integer = 12
    Private Const HTTOPLEFT As Integer = 13
    Private Const HTTOPRIGHT As Integer = 14
    Private Const HTBOTTOM As Integer = 15
    Private Const HTBOTTOMLEFT As Integer = 16
    Private Const HTBOTTOMRIGHT As Integer = 17

    Private Const WM_NCHITTEST As Integer = 132
    ''' <summary>
    ''' Set by CheckAeroEnabled each time CreateParams is read; CreateParams and WndProc use it to
    ''' choose between the shadow class style and the DWM frame.
    ''' </summary>
    Private aeroEnabled As Boolean
    Public Const CS_DROPSHADOW As Integer = &H20000
    Public Const WM_NCPAINT As Integer = &H85
    ''' <summary>
    ''' The caller form. Load centres on it and FormClosed brings it forward, so ShowMessage must
    ''' set it before the dialog loads.
    ''' </summary>
    Private myfrm As Form
    <System.Runtime.InteropServices.DllImport("dwmapi.dll")>
    Friend Shared Function DwmSetWindowAttribute(ByVal hwnd As IntPtr, _
                                                ByVal attr As Integer, _
                                                ByRef attrValue As Integer, _
                                                ByVal attrSize As Integer) As Integer
    End Function


    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Errors in this handler, including a failing DWM call, are skipped so message processing
        ' goes on.
        On Error Resume Next
        ' Non-client paint is handled here and not passed to the base. With composition on, the
        ' frame is extended into the client area by a one-pixel top margin; every other message
        ' goes to the base class.
        If m.Msg = WM_NCPAINT Then
            Dim renderPolicy As Integer = 2
            If aeroEnabled Then
                DwmSetWindowAttribute(Me.Handle, 2, renderPolicy, 4)
                Dim m1 As New MainForm.MARGINS()
                m1.bottomHeight = 0
                m1.leftWidth = 0
                m1.rightWidth = 0
                m1.topHeight = 1
                Dim hr As Integer = DwmExtendFrameIntoClientArea(Me.Handle, m1)
            End If
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Refreshes aeroEnabled before the class style is chosen, since this property is read
            ' when the handle is created.
            CheckAeroEnabled()
            Dim cp As CreateParams = MyBase.CreateParams
            If Not aeroEnabled Then
                cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
                Return cp
            Else
                Return cp
            End If
        End Get
    End Property

    Private Sub CheckAeroEnabled()
        ' DWM calls are made only on major version 6 or later. aeroEnabled is true only when the
        ' returned flag equals 1, and the returned result code is not checked.
        If Environment.OSVersion.Version.Major >= 6 Then
            Dim enabled As Integer = 0
            Dim response As Integer = DwmIsCompositionEnabled(enabled)
            aeroEnabled = (enabled = 1)
        Else
            aeroEnabled = False
        End If
    End Sub

    <System.Runtime.InteropServices.DllImport("dwmapi.dll")>
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarInset As MainForm.MARGINS) As Integer
    End Function

    <System.Runtime.InteropServices.DllImport("dwmapi.dll")>
    Public Shared Function DwmIsCompositionEnabled(ByRef pfEnabled As Integer) As Integer
    End Function

    Public Shared Function ShowMessage(ByVal title As String, ByVal description As String, ByVal image As Image, ByVal frm As Form, Optional ByVal button1txt As String = "OK", Optional ByVal button2enabled As Boolean = False, Optional ByVal showStopDlgs As Boolean = False) As Windows.Forms.DialogResult
        MessageBox.myfrm = frm
        ' With two buttons, OK sits at x 207, left of Cancel; the check below moves it to x 326
        ' when Cancel is disabled.
        MessageBox.OK_Button.Location = New System.Drawing.Point(207, 191)
        MessageBox.Titlelab.Text = title
        MessageBox.Messagelab.Text = description
        MessageBox.PictureBox1.Image = image
        ' The caption is uppercased, so "Yes" shows as "YES".
        MessageBox.OK_Button.Text = StrConv(button1txt, VbStrConv.Uppercase)
        MessageBox.Cancel_Button.Enabled = button2enabled
        If button2enabled = False Then MessageBox.OK_Button.Location = New Point(326, 191)
        MessageBox.CheckBox1.Visible = showStopDlgs
        ' The backform takes the caller's size and position and is shown first, so it can be the
        ' owner passed to ShowDialog.
        MainForm.GetMainformHook.backform.Size = frm.Size
        MainForm.GetMainformHook.backform.Show()
        MainForm.GetMainformHook.backform.BringToFront()
        MainForm.GetMainformHook.backform.Location = frm.Location
        MessageBox.TopMost = True
        MessageBox.BringToFront()
        ' Blocks until a button or the close button sets DialogResult, then returns OK, Ignore or
        ' Cancel.
        Return MessageBox.ShowDialog(MainForm.GetMainformHook.backform)
    End Function


    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub MessageBox_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            MainForm.GetMainformHook.backform.Hide()
            ' If this fails, for example when myfrm was never set, the handler falls back to
            ' showing the open form named MainForm.
            myfrm.BringToFront()
        Catch ex As Exception
            Application.OpenForms("MainForm").Show()
            Application.OpenForms("MainForm").BringToFront()
        End Try
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ' Width-1 and Height-1 keep the right and bottom edges of the silver border inside the
        ' drawn area.
        e.Graphics.DrawRectangle(Pens.Silver, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
    End Sub

    Private Sub MessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres on the caller: a caller at x 100 with width 800 and a dialog of width 450 gives
        ' 100 + 400 - 225 = 275. The checks below then clamp the dialog to the screen bounds.
        Me.Location = New Point(CInt(myfrm.Location.X + myfrm.Width / 2 - Me.Width / 2), CInt(myfrm.Location.Y + myfrm.Height / 2 - Me.Height / 2))
        If Me.Location.X < 0 Then Me.Location = New Point(0, Me.Location.Y)
        If Me.Location.Y < 0 Then Me.Location = New Point(Me.Location.X, 0)
        If Me.Location.X > My.Computer.Screen.Bounds.Width - Me.Width Then Me.Location = New Point(My.Computer.Screen.Bounds.Width - Me.Width, Me.Location.Y)
        If Me.Location.Y > My.Computer.Screen.Bounds.Height - Me.Height Then Me.Location = New Point(Me.Location.X, My.Computer.Screen.Bounds.Height - Me.Height)
    End Sub
End Class
