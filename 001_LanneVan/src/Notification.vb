' Shows a borderless pop-up notice that slides in from the right edge of the screen, takes one of
' three vertical slots, runs a caller-supplied action when its main button is pressed, and slides
' out when closed or after uptimer reaches 20 ticks. Window chrome depends on desktop composition:
' CreateParams checks it and adds a class drop shadow when it is off, while WndProc extends the
' DWM frame when it is on. Open notices are tracked in the main form's MyNotifications list, which
' GetLocation reads to pick a free slot and CloseNoti updates before sliding away.
Imports System.Runtime.InteropServices

Public Class Notification

    Private Const HTCAPTION As Integer = &H2
    Private Const HTLEFT As Integer = &HA
    Private Const HTRIGHT As Integer = &HB
    Private Const HTTOP As Integer = &HC
    Private Const HTTOPLEFT As Integer = &HD
    Private Const HTTOPRIGHT As Integer = &HE
    Private Const HTBOTTOM As Integer = &HF
    Private Const HTBOTTOMLEFT As Integer = &H10
    Private Const HTBOTTOMRIGHT As Integer = &H11
    Private Const WM_NCHITTEST As Integer = &H84
    ''' <summary>
    ''' Set by CheckAeroEnabled on each read of CreateParams, then read by WndProc and CreateParams
    ''' to choose between the DWM frame and the class shadow.
    ''' </summary>
    Dim aeroEnabled As Boolean

    Public Const CS_DROPSHADOW As Integer = &H20000
    Public Const WM_NCPAINT As Integer = &H85

    <DllImportAttribute("dwmapi.dll")> _
    Friend Shared Function DwmSetWindowAttribute(ByVal hwnd As IntPtr, _
                                        ByVal attr As Integer, _
                                        ByRef attrValue As Integer, _
                                        ByVal attrSize As Integer) As Integer
    End Function

    <DllImportAttribute("dwmapi.dll")> _
    Public Shared Function DwmIsCompositionEnabled(ByRef pfEnabled As Integer) As Integer
    End Function

    <DllImportAttribute("dwmapi.dll")> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarInset As MainForm.MARGINS) As Integer
    End Function

    Protected Overrides Sub WndProc(ByRef m As Message)
        On Error Resume Next
        ' WM_NCPAINT is handled here and never passed to the base procedure, so default non-client
        ' painting is skipped whether or not composition is on.
        If m.Msg = WM_NCPAINT Then
            Dim val As Integer = 2
            If Me.aeroEnabled Then
                ' The last argument, 4, is the byte size of the Integer passed by reference.
                DwmSetWindowAttribute(Me.Handle, 2, val, 4)
                Dim mrg As New MainForm.MARGINS()
                mrg.bottomHeight = 0
                mrg.leftWidth = 0
                mrg.rightWidth = 0
                ' Only the top margin is non-zero, so the DWM frame reaches one pixel into the
                ' client area along the top edge.
                mrg.topHeight = 1
                DwmExtendFrameIntoClientArea(Me.Handle, mrg)

            End If
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' WinForms reads this when creating the window handle, so the composition check runs before
    ''' the window exists; the drop-shadow class style is added only when composition is off.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            CheckAeroEnabled()
            Dim cp As CreateParams = MyBase.CreateParams
            If Not Me.aeroEnabled Then
                cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
                Return cp
            Else
                Return cp
            End If
        End Get
    End Property

    Private Sub CheckAeroEnabled()
        ' DWM and dwmapi.dll exist only from Windows major version 6 on, so older systems are
        ' treated as having no composition without calling into the DLL.
        If Environment.OSVersion.Version.Major >= 6 Then
            Dim enabled As Integer = 0
            Dim response As Integer = DwmIsCompositionEnabled(enabled)
            Me.aeroEnabled = (enabled = 1)
        Else
            Me.aeroEnabled = False
        End If
    End Sub

    Dim _hmb As Boolean 'has main button
    Private _img As Image
    Private _b1txt As String
    ''' <summary>
    ''' HasMainButton, Image and MainButtonText only store values; the constructors set Label1,
    ''' PictureBox1 and Mainbtn directly, so assigning these properties later does not change what
    ''' is shown.
    ''' </summary>
    Public Property HasMainButton() As Boolean
        Get
            Return _hmb
        End Get
        Set(value As Boolean)
            _hmb = value
        End Set
    End Property
    Property Image() As Image
        Get
            Return _img
        End Get
        Set(value As Image)
            _img = value
        End Set
    End Property
    Property MainButtonText() As String
        Get
            Return _b1txt
        End Get
        Set(value As String)
            _b1txt = value
        End Set
    End Property

    Dim _txt As String
    Property NotificationText() As String
        Get
            Return _txt
        End Get
        Set(value As String)
            _txt = value
        End Set
    End Property
    Dim _arg As Object = Nothing
    Property Argument() As Object
        Get
            Return _arg
        End Get
        Set(value As Object)
            _arg = value
        End Set
    End Property


    Dim _tab As NewTab = Nothing
    Property AssociatedTab() As NewTab
        Get
            Return _tab
        End Get
        Set(value As NewTab)
            _tab = value
        End Set
    End Property

    ''' <summary>
    ''' With no method, a no-op is stored so act is not Nothing; an empty b1text hides Mainbtn
    ''' instead of showing a blank button.
    ''' </summary>
    Public Sub New(ByVal text As String, ByVal img As Image, Optional ByVal method As Action = Nothing, Optional ByVal b1text As String = "", Optional ByVal tab As NewTab = Nothing)
        InitializeComponent()
        Label1.Text = text
        PictureBox1.Image = img
        AssociatedTab = tab
        If method <> Nothing Then
            act = method
        Else
            act = New Action(AddressOf EmptySub)
        End If
        If b1text <> "" Then
            Mainbtn.Text = StrConv(b1text, VbStrConv.Uppercase)
        Else
            Mainbtn.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Mainbtn_Click invokes actwarg with Argument only when Argument is not Nothing; otherwise it
    ''' uses act.
    ''' </summary>
    Public Sub New(ByVal text As String, ByVal img As Image, ByVal method As System.Action(Of Object), ByVal b1text As String, ByVal arg As Object, Optional ByVal tab As NewTab = Nothing)
        InitializeComponent()
        Label1.Text = text
        PictureBox1.Image = img
        AssociatedTab = tab
        Argument = arg
        If method <> Nothing Then
            actwarg = method
        Else
            actwarg = New Action(Of Object)(AddressOf EmptySubArg)
        End If
        If b1text <> "" Then
            Mainbtn.Text = StrConv(b1text, VbStrConv.Uppercase)
        Else
            Mainbtn.Visible = False
        End If
    End Sub

    Public act As Action
    Public actwarg As Action(Of Object)
    ''' <summary>
    ''' Picks the first free slot among Y = 50, 250 and 450 by reading the Y of every open notice,
    ''' then slides in from off the right edge. Example: notices at 50 and 250 give ll = {1, 2}, so
    ''' this one goes to 450; with all three taken it still goes to 450.
    ''' </summary>
    Sub GetLocation()

        Me.Refresh()

        Dim ll As New List(Of Integer)

        For Each x As Form In MainForm.GetMainformHook().MyNotifications
            If x.Location.Y = 50 Then
                ll.Add(1)
            ElseIf x.Location.Y = 250 Then
                ll.Add(2)
            ElseIf x.Location.Y = 450 Then
                ll.Add(3)
            End If
        Next

        If Not ll.Contains(1) Then
            Me.Location = New Point(My.Computer.Screen.Bounds.Width, 50)
        ElseIf Not ll.Contains(2) Then
            Me.Location = New Point(My.Computer.Screen.Bounds.Width, 250)
        Else
            Me.Location = New Point(My.Computer.Screen.Bounds.Width, 450)
        End If

        ' X starts at Bounds.Width and drops by exactly 1, so the equality is reached. Example:
        ' screen 1920 wide, form 300 wide, stops at X = 1620 after 300 steps.
        Do Until Me.Location.X = My.Computer.Screen.Bounds.Width - Me.Width
            Me.Location = New Point(Me.Location.X - 1, Me.Location.Y)
        Loop

    End Sub

    Private Sub Notification_BackColorChanged(sender As Object, e As System.EventArgs) Handles Me.BackColorChanged

    End Sub

    ''' <summary>
    ''' The main form is found among open forms by its Name, and its TabControl1 is switched to the
    ''' associated tab.
    ''' </summary>
    Private Sub NotificationBar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If AssociatedTab IsNot Nothing Then
            For Each frm As Form In Application.OpenForms
                If frm.Name = "MainForm" Then
                    CType(frm, MainForm).TabControl1.SelectTab(AssociatedTab.mytabitem)
                End If
            Next
        End If
    End Sub

    Private Sub Mainbtn_Click(sender As System.Object, e As System.EventArgs) Handles mainbtn.Click
        ' Disabling uptimer first means no further Tick can close the notice once the button is
        ' pressed.
        uptimer.Enabled = False

        ' The delegate runs through the main form's Invoke; Argument decides which of the two
        ' delegates is used.
        If Argument IsNot Nothing Then MainForm.GetMainformHook().Invoke(actwarg, Argument) Else MainForm.GetMainformHook().Invoke(act)

        If AssociatedTab IsNot Nothing Then
            For Each frm As Form In Application.OpenForms
                If frm.Name = "MainForm" Then
                    CType(frm, MainForm).TabControl1.SelectTab(AssociatedTab.mytabitem)
                End If
            Next
        End If

        CloseNoti()
    End Sub

    Sub EmptySub()
    End Sub
    Sub EmptySubArg(ByVal arg As Object)
    End Sub

    Private Sub cancelbtn_Click(sender As System.Object, e As System.EventArgs) Handles cancelbtn.Click
        CloseNoti()
    End Sub

    Private Sub CloseBtn_Click(sender As Object, e As EventArgs) Handles CloseBtn.Click
        CloseNoti()
    End Sub

    ''' <summary>
    ''' Removes itself from MyNotifications before sliding out so a notice created meanwhile sees
    ''' this slot as free, then moves right one pixel at a time until X equals the screen width.
    ''' </summary>
    Sub CloseNoti()
        MainForm.GetMainformHook.MyNotifications.Remove(Me)

        Do Until Me.Location.X = My.Computer.Screen.Bounds.Width
            Me.Location = New Point(Me.Location.X + 1, Me.Location.Y)
        Loop

        Me.Close()
    End Sub

    Private Sub Notification_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        GetLocation()

    End Sub

    ''' <summary>
    ''' Counts uptimer ticks; MouseEnter resets it to zero.
    ''' </summary>
    Dim uptime As Integer = 0
    Private Sub uptimer_Tick(sender As System.Object, e As System.EventArgs) Handles uptimer.Tick
        uptime += 1

        ' Equality is enough because uptime rises by exactly one per tick and CloseNoti closes the
        ' form.
        If uptime = 20 Then
            CloseNoti()
        End If
    End Sub

    Private Sub Notification_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Width - 1 and Height - 1 keep the right and bottom lines visible, since DrawRectangle
        ' covers one pixel beyond the given width and height.
        e.Graphics.DrawRectangle(SystemPens.Control, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
    End Sub

    Private Sub Notification_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Hovering restarts the 20-tick countdown, so the notice stays open while the pointer
        ' keeps returning to it.
        uptime = 0
    End Sub
End Class
