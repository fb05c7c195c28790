' Shows a preview card for one browser tab and lets the user pick or close that tab from the card.
' The card paints the tab's icon and title, plus the memory used by the tab's browser render
' process and the tab's own memory size. Clicking or hovering calls SelectTab, which copies a
' snapshot of the browser into the owning TabManager's picture box and marks the tab as selected.
' A click then also asks the manager to open that tab. MyTab and myfrm are set once in the
' constructor, and every handler relies on them, with MyTab.AttachedControl cast to NewTab.
Imports System.Windows.Forms

Public Class MockTab
    Public WithEvents MyTab As Tab
    Public WithEvents myfrm As TabManager
    Public Sub New(ByVal tab As Tab, ByVal frm As TabManager)

        ' This call is required by the designer.
        InitializeComponent()

        MyTab = tab
        myfrm = frm
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub TabClose_Click(sender As Object, e As EventArgs) Handles TabClose.Click
        MyTab.BeginCloseTab(True)
    End Sub

    Private Sub MockTab_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub

    Private Sub MockTab_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' If any step fails, for example a cast to NewTab, the rest of the painting stops and the
        ' exception is swallowed.
        Try
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            e.Graphics.FillRectangle(Brushes.White, Me.Bounds)
            ' The WhiteSmoke panel starts at y=30, below the title strip, and is inset 5 pixels on
            ' each side; the four silver lines then frame the card at its outer pixel edges.
            e.Graphics.FillRectangle(Brushes.WhiteSmoke, 5, 30, Me.Width - 10, Me.Height - 35)
            e.Graphics.DrawLine(Pens.Silver, 0, 0, 0, Me.Height)
            e.Graphics.DrawLine(Pens.Silver, 0, 0, Me.Width, 0)
            e.Graphics.DrawLine(Pens.Silver, 0, Me.Height - 1, Me.Width, Me.Height - 1)
            e.Graphics.DrawLine(Pens.Silver, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
            Dim centerformat As New StringFormat()
            centerformat.FormatFlags = StringFormatFlags.NoWrap
            centerformat.LineAlignment = StringAlignment.Center
            centerformat.Trimming = StringTrimming.EllipsisCharacter
            ' The 20x20 icon at (6,6) sits left of the title text, which starts at x=33.
            e.Graphics.DrawImage(Functions.ResizeImage(MyTab.TabImage.Image, New Size(20, 20), True), New Point(6, 6))
            e.Graphics.DrawString(CType(MyTab.AttachedControl, NewTab).browser.Title, New Font("segoe ui", 11), Brushes.DimGray, New Rectangle(33, 2, Me.Width - 45, 30), centerformat)
            ' Process.Refresh drops cached process data, so WorkingSet64 below shows the current
            ' figure rather than an earlier snapshot.
            CType(MyTab.AttachedControl, NewTab).browser.RenderProcess.Refresh()
            ' Example: a working set of 51,200,000 bytes divided by 1,024,000 gives 50, shown as
            ' "50MB".
            e.Graphics.DrawString("Browser Memory: " & (Math.Round(CType(MyTab.AttachedControl, NewTab).browser.RenderProcess.WorkingSet64 / 1024000, 1).ToString & "MB"), New Font("segoe ui", 11), Brushes.DimGray, New Rectangle(10, 38, Me.Width - 20, 30), centerformat)
            ' Example: a MemorySize of 2048 divided by 1024 gives 2, shown as "2KB".
            e.Graphics.DrawString("Tab Memory: " & (Math.Round(CType(MyTab.AttachedControl, NewTab).MemorySize / 1024, 1).ToString & "KB"), New Font("segoe ui", 11), Brushes.DimGray, New Rectangle(10, 68, Me.Width - 20, 30), centerformat)
            centerformat.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MockTab_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        ' SelectTab runs first so the snapshot and SelectedTab are already set when OpenCurrentTab
        ' runs.
        SelectTab()
        myfrm.OpenCurrentTab()
    End Sub
    Public Sub SelectTab()
        Try
            ' The snapshot covers the browser's full client size; if drawing throws, SelectedTab
            ' is left unchanged because it is assigned last.
            Dim srcRect As New Rectangle(0, 0, CType(MyTab.AttachedControl, NewTab).browser.Width, CType(MyTab.AttachedControl, NewTab).browser.Height)
            Dim bit As New System.Drawing.Bitmap(srcRect.Width, srcRect.Height)
            CType(MyTab.AttachedControl, NewTab).browser.DrawToBitmap(bit, srcRect)
            myfrm.PictureBox1.Image = bit
            myfrm.SelectedTab = MyTab
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MockTab_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        SelectTab()
    End Sub
End Class
