''' <summary>
''' A first-run setup wizard that shows one step panel at a time by bringing it in front of the
''' others. On load it fills its controls from AppSettings, and SaveSettings writes them back. The
''' navigation handlers only change which panel is on top. Nothing is stored until the finish button
''' or a confirmed skip calls SaveSettings and then closes the form, so skipping still keeps any
''' values already edited. Both exits replace the stored session list with three fixed start pages.
''' </summary>
Public Class Welcome
    ''' <summary>
    ''' Draws a one-pixel silver line along the bottom edge of the top panel, from x 0 to the form's
    ''' width. For a panel 50 pixels high the line sits at y 49.
    ''' </summary>
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles topmain.Paint
        e.Graphics.DrawLine(Pens.Silver, 0, topmain.Height - 1, Me.Width, topmain.Height - 1)
    End Sub
    ''' <summary>
    ''' Copies each control value into AppSettings and rebuilds the session list, then calls Save
    ''' once so a single write includes every change.
    ''' </summary>
    Public Sub SaveSettings()
        AppSettings.HomePage = homepg.Text
        AppSettings.RestoreSession = restore.Checked
        AppSettings.BlockPopups = blockpopups.Checked
        AppSettings.DoNotTrack = dnt.Checked
        AppSettings.HistoryOn = storehist.Checked
        AppSettings.EmailAddress = emailadd.Text
        AppSettings.EmailPassword = emailpw.Text
        AppSettings.LoginPassword = loginpw.Text
        ' Clearing first keeps the session at exactly these three entries, so repeated saves do
        ' not append duplicates.
        AppSettings.Session.Clear()
        AppSettings.Session.Add("http://browser-home.example/start")
        AppSettings.Session.Add("http://addon-store.example")
        AppSettings.Session.Add("file:///" & Application.StartupPath & "\newtab\newtab.html")
        AppSettings.Save()
    End Sub
    ''' <summary>
    ''' One handler serves all five skip buttons, so skipping works the same way from any step.
    ''' </summary>
    Private Sub skip1_Click(sender As Object, e As EventArgs) Handles skip4.Click, skip1.Click, skip2.Click, skip3.Click, skip5.Click
        If MsgBox("Are you sure you want to skip this setup? You can always edit settings later?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SaveSettings()
            Me.Close()
        End If
    End Sub
    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        step2.BringToFront()
    End Sub

    Private Sub ExButton17_Click(sender As Object, e As EventArgs) Handles ExButton17.Click
        steplast.BringToFront()
    End Sub

    Private Sub ExButton16_Click(sender As Object, e As EventArgs) Handles ExButton16.Click
        step4.BringToFront()
    End Sub

    Private Sub ExButton13_Click(sender As Object, e As EventArgs) Handles ExButton13.Click
        step5.BringToFront()
    End Sub

    Private Sub ExButton14_Click(sender As Object, e As EventArgs) Handles ExButton14.Click
        ' The finish path saves and closes without the confirmation prompt that skipping shows.
        SaveSettings()
        Me.Close()
    End Sub

    Private Sub ExButton11_Click(sender As Object, e As EventArgs) Handles ExButton11.Click
        step5.bringtofront()
    End Sub

    Private Sub ExButton10_Click(sender As Object, e As EventArgs) Handles ExButton10.Click
        step3.BringToFront()
    End Sub

    Private Sub ExButton8_Click(sender As Object, e As EventArgs) Handles ExButton8.Click
        step4.BringToFront()

    End Sub

    Private Sub ExButton7_Click(sender As Object, e As EventArgs) Handles ExButton7.Click
        step2.BringToFront()
    End Sub

    Private Sub ExButton5_Click(sender As Object, e As EventArgs) Handles ExButton5.Click
        step3.BringToFront()
    End Sub

    Private Sub ExButton4_Click(sender As Object, e As EventArgs) Handles ExButton4.Click
        step1.BringToFront()
    End Sub

    Private Sub Welcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts on the first step whichever panel the designer left on top.
        step1.BringToFront()
        homepg.Text = AppSettings.HomePage
        restore.Checked = AppSettings.RestoreSession
        blockpopups.Checked = AppSettings.BlockPopups
        storehist.Checked = AppSettings.HistoryOn
        dnt.Checked = AppSettings.DoNotTrack
        emailadd.Text = AppSettings.EmailAddress
        emailpw.Text = AppSettings.EmailPassword
        loginpw.Text = AppSettings.LoginPassword
        ' Uppercasing is idempotent, so listing a button twice, as with ExButton11, leaves its
        ' caption unchanged.
        Dim x() = New ExButton() {ExButton2, ExButton4, ExButton5, ExButton7, ExButton8, ExButton10, ExButton11, ExButton11, ExButton13, ExButton14, ExButton16, ExButton17, skip1, skip2, skip3, skip4, skip5}
        For i As Integer = 0 To x.Length - 1
            x(i).Text = StrConv(x(i).Text, vbUpperCase)
        Next
    End Sub
End Class
