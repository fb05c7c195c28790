''' <summary>
''' Shows a fixed 400x450 pop-up near the bottom-right of the screen's working area, listing
''' notifications read from a pipe-separated file, with an actions panel stacked over the list in
''' the same spot. Load lays out and stacks both panels, then calls GetNotifications; Timer1 calls
''' it again on each tick. The form closes itself whenever it loses focus, unless isshowingmsg is
''' set. actionsinfront records which panel is on top, and ExButton4 and ExButton5 keep it and
''' ExButton4's caption in step.
''' </summary>
Public Class NotiLauncher
    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        System.Diagnostics.Process.Start(Application.StartupPath + "\melvatra.exe")
    End Sub

    ''' <summary>
    ''' Set while the confirmation box is open, because the modal box deactivates the form and the
    ''' Deactivate handler would otherwise close it.
    ''' </summary>
    Public isshowingmsg As Boolean = False
    ''' <summary>
    ''' Piece count from the last successful read; an equal count on the next read skips the rebuild
    ''' entirely.
    ''' </summary>
    Public lastcount As Integer = 0
    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        System.Diagnostics.Process.Start(Application.StartupPath + "\appcenter.exe")
    End Sub

    Private Sub ExButton3_Click(sender As Object, e As EventArgs) Handles ExButton3.Click
        isshowingmsg = True
        Dim mb As MsgBoxResult
        mb = MsgBox("Are you sure? This will close all open windows and restart MelvaTra (your session should be saved).", MsgBoxStyle.YesNo)
        If mb = MsgBoxResult.Yes Then
            ' Walks indices from the last match down to zero, looking the processes up again on
            ' each pass.
            For i = System.Diagnostics.Process.GetProcessesByName("MelvaTra").Length - 1 To 0 Step -1
                System.Diagnostics.Process.GetProcessesByName("MelvaTra")(i).Kill()
            Next
            ' Gives the ended MelvaTra processes a second to exit before relaunching.
            System.Threading.Thread.Sleep(1000)
            System.Diagnostics.Process.Start(Application.StartupPath + "\melvatra.exe")
        End If
        isshowingmsg = False
    End Sub
    Dim actionsinfront As Boolean = True
    Private Sub NotiLauncher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Size = New Size(400, 450)
        ' The list fills the client area below the Panel2 header strip.
        notifications.Size = New Size(ClientSize.Width, ClientSize.Height - Panel2.Height)

        notifications.Location = New Point(0, Panel2.Height)
        notifications.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        actions.Size = notifications.Size
        actions.Location = notifications.Location
        actions.Anchor = notifications.Anchor
        ' The actions panel starts on top, matching the initial True of actionsinfront.
        actions.BringToFront()

        MaximumSize = Size
        MinimumSize = Size
        ' With a working area 1920 wide, x = 1920 - 400 - 15 = 1505, leaving a 15-pixel margin.
        Location = New Point(My.Computer.Screen.WorkingArea.Width - Width - 15, My.Computer.Screen.WorkingArea.Height - Height - 15)
        BringToFront()
        Activate()
        GetNotifications()
    End Sub

    Private Sub NotiLauncher_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus, Me.Deactivate
        If isshowingmsg = False Then
            Close()
        End If
    End Sub

    Sub GetNotifications()
        Try
            Dim notis As String = System.IO.File.ReadAllText(AppSettings.AddonBasePath & "\notifications.ini")
            Dim notela() As String = notis.Split("|"c)

            ' For example, "1/2:Hi|1/3:Yo|" splits into three pieces, the trailing empty one
            ' included, so lastcount becomes 3.
            If lastcount = notela.Count Then
                Exit Sub
            End If
            For i As Integer = notifications.Controls.Count - 1 To 0 Step -1
                notifications.Controls(i).Dispose()
            Next
            If notela.Length = 0 Then
                GoTo none
            End If

            For i As Integer = 0 To notela.Length - 1
                If String.IsNullOrWhiteSpace(notela(i)) Then
                Else
                    Try
                        ' The text after the first colon goes first and the text before it second,
                        ' so "1/2:Hi" gives ("Hi", "1/2"). An entry with no colon makes index 1
                        ' throw, so the catch shows the whole entry with "Date Unknown".
                        Dim nies As New NotificationItem(notela(i).Split(":"c)(1), notela(i).Split(":"c)(0))
                        notifications.Controls.Add(nies)
                        notifications.ScrollControlIntoView(nies)
                    Catch ex As Exception
                        Dim e As New NotificationItem("Date Unknown", notela(i))
                        notifications.Controls.Add(e)
                        notifications.ScrollControlIntoView(e)
                    End Try
                End If
            Next
none:
            ' A blank or whitespace-only file gets a single placeholder dated today.
            If String.IsNullOrWhiteSpace(notis) = True Then
                Dim n As New NotificationItem(Date.Now.ToShortDateString(), "You have recieved no notifications!")
                notifications.Controls.Add(n)
                notifications.ScrollControlIntoView(n)
            End If
            ' Any read error lands in the empty Catch before this line, so lastcount stays
            ' unchanged and the next tick reads the file again.
            lastcount = notela.Count
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick_1(sender As Object, e As EventArgs) Handles Timer1.Tick
        GetNotifications()
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint
        ' Draws a silver separator along Panel2's bottom pixel row.
        e.Graphics.DrawLine(Pens.Silver, 0, Panel2.Height - 1, Width, Panel2.Height - 1)
    End Sub

    Private Sub ExButton4_Click(sender As Object, e As EventArgs) Handles ExButton4.Click
        If actionsinfront = True Then
            notifications.BringToFront()
            ExButton4.Text = "    Hide"
            actionsinfront = False
        Else
            actions.BringToFront()
            ExButton4.Text = "    Show"
            actionsinfront = True
        End If
    End Sub

    Private Sub ExButton5_Click(sender As Object, e As EventArgs) Handles ExButton5.Click
        ' An empty file splits into one empty piece, so the reload sees a count of 1 and shows the
        ' placeholder unless lastcount was already 1.
        System.IO.File.WriteAllText(AppSettings.AddonBasePath & "\notifications.ini", "")
        GetNotifications()
        notifications.BringToFront()
        ExButton4.Text = "    Hide"
        actionsinfront = False
    End Sub
End Class
