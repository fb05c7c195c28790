' Draws one browser tab header inside a tab strip and ties it to a NewTab page (the
' AttachedControl), which is shown in the tab control's container while the tab is selected and
' removed when it is not. A constructor builds or adopts the page, and BeginOpenTab then widens
' the header to the strip's FixedTabWidth, either through Animator1 or at once. Closing goes
' through BeginCloseTab, either immediately or via CloseTimer. Both close paths remove the header
' from the strip, append the page's title and source to the main form's RecentTabURLs, and dispose
' the page and the header. The context menu handles pinning, cloning, bookmarking and bulk closing
' across mytabbar.Tabs. Mouse moves of more than five pixels start a drag that reorders headers in
' the strip's TabPanel.
Imports System.Drawing.Imaging
Imports System.IO
Imports LanneVan.TabStrip
Imports LanneVan.TabControl
Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Imports Microsoft.Win32

Public Class Tab
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Strip that lays out this header; it is used for selection, removal, resizing and child
    ''' ordering in its TabPanel.
    ''' </summary>
    Public mytabbar As TabStrip = Nothing
    ''' <summary>
    ''' Tab control whose TabContainer hosts the attached page while this tab is selected.
    ''' </summary>
    Public mytabcont As TabControl = Nothing


    ''' <summary>
    ''' Pinned state requested at construction, held until BeginOpenTab copies it into IsPinned.
    ''' </summary>
    Public pinnedatstart As Boolean = False
    ''' <summary>
    ''' Cleared after the first completed open in OpenTimer_Tick, so pinnedatstart is applied there
    ''' only once.
    ''' </summary>
    Public isfirstopen As Boolean = True
    ''' <summary>
    ''' While True, Tab_Paint draws only a plain three-sided outline instead of the full body and
    ''' title.
    ''' </summary>
    Public isAnimating As Boolean = False

    Public Sub New(tc As TabControl, tb As TabStrip, url As String, Optional selected As Boolean = True, Optional pinned As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        mytabbar = tb
        mytabcont = tc
        If String.IsNullOrWhiteSpace(url) Or url = "about:blank" Then
            url = "file:///" & Application.StartupPath & "\newtab\newtab.html"
        End If
        ' The current managed heap size is handed to the page when it is created.
        Dim newmem As Long = GC.GetTotalMemory(False)
        Me.AttachedControl = New NewTab(mytabcont, Me, url, newmem)
        AttachedControl.Dock = DockStyle.Fill
        ' Starts at zero width so the open step can grow it.
        Me.Width = 0
        ' Selected tabs go through SelectTab; a background tab's page is added to the container
        ' behind the others, so it loads without being shown.
        If selected Then
            mytabbar.SelectTab(Me)
        Else
            mytabcont.TabContainer.Controls.Add(AttachedControl)
            AttachedControl.SendToBack()
        End If
        pinnedatstart = pinned
    End Sub

    ''' <summary>
    ''' Lets NewTab choose its own start page; it neither selects the tab nor adds the page to the
    ''' container, so the page appears only once IsSelected is set to True.
    ''' </summary>
    Public Sub New(tc As TabControl, tb As TabStrip, Optional selected As Boolean = True, Optional pinned As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        mytabbar = tb
        mytabcont = tc
        Dim newmem As Long = GC.GetTotalMemory(False)
        Me.AttachedControl = New NewTab(mytabcont, Me, newmem)
        AttachedControl.Dock = DockStyle.Fill
        Me.Width = 0
        pinnedatstart = pinned
    End Sub

    ''' <summary>
    ''' Adopts an existing page: reloads it while ignoring the cache, points its mytabitem back at
    ''' this header, and selects the tab at once.
    ''' </summary>
    Public Sub New(tc As TabControl, tb As TabStrip, nt As NewTab, Optional selected As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        mytabbar = tb
        mytabcont = tc
        nt.browser.Reload(True)
        Me.AttachedControl = nt
        ' Without this the page would still refer to the header that owned it before.
        DirectCast(AttachedControl, NewTab).mytabitem = Me
        AttachedControl.Dock = DockStyle.Fill
        Me.Width = 0
        mytabbar.SelectTab(Me)
    End Sub

    ''' <summary>
    ''' Source-view variant: passes True as the last NewTab argument, applies the same blank-URL
    ''' substitution and always selects the tab.
    ''' </summary>
    Public Sub New(ByVal sourceview As Boolean, tc As TabControl, tb As TabStrip, url As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mytabbar = tb
        mytabcont = tc
        If String.IsNullOrWhiteSpace(url) Or url = "about:blank" Then
            url = "file:///" & Application.StartupPath & "\newtab\newtab.html"
        End If
        Dim newmem As Long = GC.GetTotalMemory(False)
        Me.AttachedControl = New NewTab(mytabcont, Me, url, newmem, True)
        AttachedControl.Dock = DockStyle.Fill
        Me.Width = 0
        mytabbar.SelectTab(Me)
    End Sub

    ''' <summary>
    ''' Unhooks the close timer and close-button handlers once the header is disposed, which happens
    ''' last in both close paths.
    ''' </summary>
    Private Sub Tab_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        RemoveHandler CloseTimer.Tick, AddressOf CloseTimer_Tick
        RemoveHandler TabClose.Click, AddressOf TabClose_Click
        RemoveHandler TabClose.SizeChanged, AddressOf TabClose_SizeChanged
    End Sub

    Public isShiftDown As Boolean = False
    ''' <summary>
    ''' Works with Tab_KeyUp to track whether Shift is held.
    ''' </summary>
    Private Sub Tab_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Shift Then
            isShiftDown = True
        End If
    End Sub

    Private Sub Tab_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' When the contrasting text colour for TabColor is white, the tab is dark, so the close
        ' icon is recoloured white to stay visible.
        If Functions.ContrastColor(AppSettings.TabColor) = Color.FromArgb(255, 255, 255) Then
            Me.TabClose.Image = Functions.SetPixels(Color.White, My.Resources.closetabicon)
        Else
            Me.TabClose.Image = My.Resources.closetabicon
        End If
        Me.Invalidate()
        Me.ContextMenuStrip1.Renderer = New ABRenderer
    End Sub

    Private Sub TabClose_Click(sender As Object, e As System.EventArgs) Handles TabClose.Click
        Me.BeginCloseTab()
    End Sub

    ''' <summary>
    ''' With animate True, this only hides the borders, close button and favicon and starts
    ''' CloseTimer, which later does the teardown. With False, the teardown runs here. The title and
    ''' source must be read for RecentTabURLs before the page is disposed.
    ''' </summary>
    Public Sub BeginCloseTab(Optional animate As Boolean = True)
        If animate Then
            isAnimating = True
            Me.BorderTop.Visible = False
            Me.BorderRight.Visible = False
            Me.TabClose.Visible = False
            Me.TabImage.Image = Nothing
            Me.CloseTimer.Enabled = True
        Else
            isAnimating = False
            Me.mytabbar.RemoveTab(Me)
            Me.CloseTimer.Enabled = False
            Me.mytabbar.ResizeAllTabs()
            Me.mytabbar.NewTabButton.Visible = True
            Try
                ' Empties the body of a loaded, non-blank page before disposal; any failure is
                ' ignored because the page may be mid-load.
                If DirectCast(AttachedControl, NewTab).browser.IsDocumentReady AndAlso DirectCast(AttachedControl, NewTab).browser.Source.ToString <> "about:blank" Then
                    DirectCast(AttachedControl, NewTab).browser.ExecuteJavascript("window.document.body.innerHTML = ""<div><\div>"";")
                End If
            Catch ex As Exception
            End Try
            ' Entries are stored as "Title|Source", and ContextMenuStrip1_Opening turns each one
            ' into a RecentTabItem.
            DirectCast(Me.mytabcont.ParentForm, MainForm).RecentTabURLs.Add(DirectCast(AttachedControl, NewTab).browser.Title & "|" & DirectCast(AttachedControl, NewTab).browser.Source.ToString)
            DirectCast(AttachedControl, NewTab).browser.ReduceMemoryUsage()
            DirectCast(AttachedControl, NewTab).Dispose()
            WebCore.DestroyUnwrappedViews()
            Try
                ' Wrapped because the favicon may already be Nothing.
                Me.TabImage.Image.Dispose()
            Catch ex As Exception
            End Try
            ' Disposing the header raises Tab_Disposed, which detaches the remaining handlers.
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Applies the requested pinned state and resizes the strip. The header then either grows
    ''' through Animator1, with selection handled in OpenDone, or is set to FixedTabWidth and
    ''' selected immediately. Disabling CloseTimer at the end stops any close already in progress.
    ''' </summary>
    Public Sub BeginOpenTab(animate As Boolean)
        isAnimating = True
        IsPinned = pinnedatstart
        Me.mytabbar.ResizeAllTabs()
        If animate Then
            Me.TabClose.Enabled = False
            Me.Width = 0
            AddHandler Animator1.AnimationCompleted, AddressOf OpenDone
            Animator1.Show(Me)
            Me.TabClose.Enabled = True
        Else
            Me.Width = mytabbar.FixedTabWidth
            Me.mytabbar.NewTabButton.Visible = True
            Me.Invalidate()
            isAnimating = False
            Me.mytabbar.SelectTab(Me)
        End If
        Me.CloseTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs when Animator1 finishes. The width is stepped up by 2 px in a tight loop and then
    ''' snapped to FixedTabWidth: from 0 with a FixedTabWidth of 199, the loop stops at 200 and the
    ''' next line sets 199. The handler is removed so later animations do not call it again.
    ''' </summary>
    Sub OpenDone(sender As Object, e As AnimatorNS.AnimationCompletedEventArg)
        While Me.Width < mytabbar.FixedTabWidth
            Me.Width += 2
        End While
        Me.Width = Me.mytabbar.FixedTabWidth
        Me.mytabbar.NewTabButton.Visible = True
        Me.Invalidate()
        isAnimating = False
        Me.mytabbar.SelectTab(Me)
        RemoveHandler Animator1.AnimationCompleted, AddressOf OpenDone
    End Sub

    ''' <summary>
    ''' Two-step close. A tick that finds a non-zero width collapses it to 0, and a later tick runs
    ''' the same teardown as BeginCloseTab(False), except that RemoveTab is passed True. Nothing
    ''' happens if the strip no longer lists this tab.
    ''' </summary>
    Private Sub CloseTimer_Tick(sender As System.Object, e As System.EventArgs) Handles CloseTimer.Tick
        If Me.mytabbar.Tabs.Contains(Me) Then
            If Me.Width > 0 Then
                Me.Width = 0
            Else
                isAnimating = False
                Me.mytabbar.RemoveTab(Me, True)
                Me.CloseTimer.Enabled = False
                Me.mytabbar.ResizeAllTabs()
                Me.mytabbar.NewTabButton.Visible = True
                Try
                    If DirectCast(AttachedControl, NewTab).browser.IsDocumentReady AndAlso DirectCast(AttachedControl, NewTab).browser.Source.ToString <> "about:blank" Then
                        DirectCast(AttachedControl, NewTab).browser.ExecuteJavascript("window.document.body.innerHTML = ""<div><\div>"";")
                    End If
                Catch ex As Exception
                End Try
                DirectCast(Me.mytabcont.ParentForm, MainForm).RecentTabURLs.Add(DirectCast(AttachedControl, NewTab).browser.Title & "|" & DirectCast(AttachedControl, NewTab).browser.Source.ToString)
                DirectCast(AttachedControl, NewTab).browser.ReduceMemoryUsage()
                DirectCast(AttachedControl, NewTab).Dispose()
                WebCore.DestroyUnwrappedViews()
                Try
                    Me.TabImage.Image.Dispose()
                Catch ex As Exception
                End Try
                Me.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Grows by 24 px per tick until the width passes the target (50 when pinned, otherwise
    ''' FixedTabWidth), then snaps to size. With a target of 200 it goes 0, 24 … 192, then 216, and
    ''' is reset to 200. On the first open a pinned tab becomes 50 wide and moves to index 0.
    ''' </summary>
    Private Sub OpenTimer_Tick(sender As Object, e As System.EventArgs)
        If Me.Width <= IIf(IsPinned, 50, mytabbar.FixedTabWidth) Then
            Me.Width += 24
        Else
            Me.TabClose.Visible = True
            Me.mytabbar.NewTabButton.Visible = True
            isAnimating = False
            Me.mytabbar.SelectTab(Me)
            If isfirstopen Then
                Me.IsPinned = pinnedatstart
                If pinnedatstart Then
                    Me.Width = 50
                    Me.mytabbar.TabPanel.Controls.SetChildIndex(Me, 0)
                    Me.Invalidate()
                Else
                    Me.Width = mytabbar.FixedTabWidth
                End If
            Else
                Me.Width = mytabbar.FixedTabWidth
            End If
            isfirstopen = False
            Me.Invalidate()
            Me.mytabbar.ResizeAllTabs()
        End If
    End Sub

    ''' <summary>
    ''' When a Tab is dragged over this one, this tab takes the dragged tab's index and the dragged
    ''' tab takes this tab's old index, but only if both have the same pinned state, so the pinned
    ''' and unpinned groups never mix. With the dragged tab at 1 and this tab at 2, they swap.
    ''' </summary>
    Private Sub Tab_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragOver
        Dim debug_for_dragsource As Integer = 0
        Dim debug_for_canidate As Integer = 0
        Dim canidate_for_drag_source As Tab = Nothing
        If e.Data.GetDataPresent(GetType(Tab)) Then
            canidate_for_drag_source = DirectCast(e.Data.GetData(GetType(Tab)), Tab)
            debug_for_dragsource = Me.mytabbar.TabPanel.Controls.GetChildIndex(Me)
            debug_for_canidate = Me.mytabbar.TabPanel.Controls.GetChildIndex(canidate_for_drag_source)
            If Me.IsPinned = canidate_for_drag_source.IsPinned Then
                Me.mytabbar.TabPanel.Controls.SetChildIndex(Me, debug_for_canidate)
                Me.mytabbar.TabPanel.Controls.SetChildIndex(canidate_for_drag_source, debug_for_dragsource)
            End If
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Setting the text only repaints; Tab_Paint draws the browser's title, not this value.
    ''' </summary>
    Public Property Text() As String
        Get
            Return _txt
        End Get
        Set(value As String)
            _txt = value
            Me.Invalidate()
            Try
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private _txt As String = ""
    ''' <summary>
    ''' Selecting adds the page to the container if needed and brings it to the front; deselecting
    ''' removes it. BackColor always ends as Transparent, so the visible colour comes from
    ''' Tab_Paint. Errors are swallowed, for example when mytabcont is not set.
    ''' </summary>
    Public Property IsSelected() As Boolean
        Get
            Return _isselected
        End Get
        Set(value As Boolean)
            Try
                _isselected = value
                If _isselected Then
                    Me.BackColor = AppSettings.TabColor
                    If Not Me.mytabcont.TabContainer.Controls.Contains(AttachedControl) Then
                        Me.mytabcont.TabContainer.Controls.Add(AttachedControl)
                    End If
                    AttachedControl.BringToFront()
                Else
                    Me.mytabcont.TabContainer.Controls.Remove(AttachedControl)
                    Me.BackColor = AppSettings.BackgroundTabColor
                End If
                Me.BackColor = Color.Transparent
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private _isselected As Boolean
    ''' <summary>
    ''' Pinning shrinks the header to 35 px, moves it to index 0 and hides the close button.
    ''' Unpinning shows the button and lets ResizeAllTabs restore the width, while
    ''' UnPinToolstripmenuitem_Click repositions it.
    ''' </summary>
    Public Property IsPinned() As Boolean
        Get
            Return _ispinned
        End Get
        Set(value As Boolean)
            Try
                _ispinned = value
                If _ispinned Then
                    Me.Width = 35
                    Me.mytabbar.TabPanel.Controls.SetChildIndex(Me, 0)
                    Me.TabClose.Visible = False
                Else
                    Me.TabClose.Visible = True
                    Me.mytabbar.ResizeAllTabs()
                End If
                Me.Invalidate()
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private _ispinned As Boolean

    ''' <summary>
    ''' The page shown for this tab; the rest of the class casts it to NewTab.
    ''' </summary>
    Public Property AttachedControl() As Control
        Get
            Return _attachcont
        End Get
        Set(value As Control)
            _attachcont = value
        End Set
    End Property
    Private _attachcont As Control

    Public ismousedown As Boolean = False
    Public initpoint As Point = Nothing
    ''' <summary>
    ''' Selects the tab, records the press point for the drag threshold, and opens the context menu
    ''' at the cursor on a right click.
    ''' </summary>
    Private Sub Tab_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, TabImage.MouseDown
        Me.IsSelected = True
        Me.mytabbar.SelectTab(Me)
        ismousedown = True
        initpoint = Me.PointToClient(MousePosition)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(MousePosition)
        End If
    End Sub

    Private Sub Tab_MouseEnter(sender As System.Object, e As System.EventArgs) Handles MyBase.MouseEnter
        If Me.IsSelected Then

        Else

        End If
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Clearing ismousedown here stops a drag from starting after the cursor re-enters with the
    ''' button still held.
    ''' </summary>
    Private Sub Tab_MouseLeave(sender As System.Object, e As System.EventArgs) Handles MyBase.MouseLeave
        If Me.IsSelected Then
            Me.BackColor = Color.White
        Else
            Me.BackColor = Color.FromArgb(1, AppSettings.BackgroundTabColor)
        End If
        ismousedown = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' A drag starts once the cursor moves more than 5 px horizontally from the press point:
    ''' pressed at X 40, it fires below 35 or above 45. DoDragDrop blocks until the drop.
    ''' </summary>
    Private Sub Tab_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, TabImage.MouseMove
        If ismousedown Then
            If initpoint.X > e.Location.X + 5 Or initpoint.X < e.Location.X - 5 Then
                Me.DoDragDrop(Me, DragDropEffects.Move)
            End If
        End If
        Me.Invalidate()
    End Sub

    Private Sub Tab_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, TabImage.MouseUp
        ismousedown = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Fixed 13-pixel font used for the title.
    ''' </summary>
    Dim MyFont As New Font("segoe ui", 13, FontStyle.Regular, GraphicsUnit.Pixel, 0)
    ''' <summary>
    ''' Border colour: the main form's back colour offset by -30. It is recomputed on each paint and
    ''' keeps its last value if the lookup fails.
    ''' </summary>
    Dim bcolor As Color
    Public MyPath As System.Drawing.Drawing2D.GraphicsPath = Nothing
    Private Sub Tab_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        Try
            bcolor = Functions.ColorFromRGBOffsetUp(DirectCast(MainForm.GetMainformHook, MainForm).BackColor, -30)
        Catch ex As Exception
        End Try
        If isAnimating = False Then

#Region "Path Tab Body"
            Try
                Dim Path As New System.Drawing.Drawing2D.GraphicsPath()
                Path.StartFigure()
                ' The left edge is skipped for the first child, so adjacent headers do not draw
                ' doubled borders.
                If Me.Parent.Controls.GetChildIndex(Me) <> 0 Then

                    Path.AddLine(0, Me.Height, 0, 0)
                End If

                Path.AddLine(0, 0, Me.Width - 1, 0)
                ' The right edge is drawn only for the control second from the end of the parent's
                ' children.
                If Me Is DirectCast(Me.Parent, NoDragTableLayoutPanel).Controls(Me.Parent.Controls.Count - 2) Then
                    Path.AddLine(Me.Width - 1, 0, Me.Width - 1, Me.Height)
                End If

                If Me.IsSelected Then
#Region "Selected"
                    Using b As New SolidBrush(AppSettings.TabColor)
                        e.Graphics.FillRectangle(b, Me.ClientRectangle)
                    End Using
                    Using p As New Pen(bcolor)
                        e.Graphics.DrawPath(p, Path)
                    End Using
#End Region
                Else

                    ' Hover effect on unselected tabs. A gradient brightens from offset 6 to 22 up
                    ' to the cursor, a second one fades back to 6 on the right, and a 3 px strip
                    ' at offset 22 marks the cursor. Within 1 px of either edge a flat fill at
                    ' offset 6 is used instead.
                    If Me.ClientRectangle.Contains(Me.PointToClient(MousePosition)) Then
                        If Me.PointToClient(MousePosition).X > 1 And Me.PointToClient(MousePosition).X < Me.Width - 2 Then

                            Using b As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.PointToClient(MousePosition).X, Me.Height), Functions.ColorFromRGBOffsetUp(Functions.AvgColor(Functions.AvgColor(AppSettings.BackgroundTabColor, Functions.AvgColor(DirectCast(MainForm.GetMainformHook, MainForm).BackColor))), 6), Functions.ColorFromRGBOffsetUp(Functions.AvgColor(Functions.AvgColor(AppSettings.BackgroundTabColor, Functions.AvgColor(DirectCast(MainForm.GetMainformHook, MainForm).BackColor))), 22), 0)
                                If Me.PointToClient(MousePosition).X > 1 Then
                                    e.Graphics.FillRectangle(b, New Rectangle(0, 0, Me.PointToClient(MousePosition).X, Me.Height))
                                End If
                            End Using
                            Using b3 As New Drawing2D.LinearGradientBrush(New Rectangle(Me.PointToClient(MousePosition).X - 3, 0, Me.Width - Me.PointToClient(MousePosition).X + 3, Me.Height), Functions.ColorFromRGBOffsetUp(Functions.AvgColor(Functions.AvgColor(AppSettings.BackgroundTabColor, Functions.AvgColor(DirectCast(MainForm.GetMainformHook, MainForm).BackColor))), 22), Functions.ColorFromRGBOffsetUp(Functions.AvgColor(Functions.AvgColor(AppSettings.BackgroundTabColor, Functions.AvgColor(DirectCast(MainForm.GetMainformHook, MainForm).BackColor))), 6), 0)
                                e.Graphics.FillRectangle(b3, New Rectangle(Me.PointToClient(MousePosition).X - 3, 0, Me.Width - Me.PointToClient(MousePosition).X + 3, Me.Height))
                            End Using
                            Using b2 As New SolidBrush(Functions.ColorFromRGBOffsetUp(Functions.AvgColor(Functions.AvgColor(AppSettings.BackgroundTabColor, Functions.AvgColor(DirectCast(MainForm.GetMainformHook, MainForm).BackColor))), 22))
                                e.Graphics.FillRectangle(b2, New Rectangle(Me.PointToClient(MousePosition).X - 3, 0, 3, Me.Height))
                            End Using

                        Else
                            Using b As New SolidBrush(Functions.ColorFromRGBOffsetUp(Functions.AvgColor(Functions.AvgColor(AppSettings.BackgroundTabColor, Functions.AvgColor(DirectCast(MainForm.GetMainformHook, MainForm).BackColor))), 6))
                                e.Graphics.FillRectangle(b, Me.ClientRectangle)
                            End Using
                        End If
                        ' Repaints the other headers so their hover highlight clears when the
                        ' cursor moves onto this one.
                        For i As Integer = 0 To Me.mytabbar.Tabs.Count - 1
                            If Me.mytabbar.Tabs(i) IsNot Me Then
                                Me.mytabbar.Tabs(i).Invalidate()
                            End If
                        Next
                    Else
                        ' Unselected tabs that are not hovered get a near-white fill.
                        Using b As New SolidBrush(Color.FromArgb(254, 254, 254))
                            e.Graphics.FillRectangle(b, Me.ClientRectangle)
                        End Using
                    End If
                End If
                Me.Margin = New Padding(0, 0, 0, 0)
                Using p As Pen = New Pen(bcolor)
                    e.Graphics.DrawPath(p, Path)
                End Using
                Path.Dispose()
            Catch ex As Exception
            End Try
#End Region
        Else
#Region "Animating Border"
            ' During the close animation the old content is wiped with the background tab colour
            ' before the outline is drawn.
            If CloseTimer.Enabled = True Then
                e.Graphics.Clear(AppSettings.BackgroundTabColor)
            End If
            Dim Path As New System.Drawing.Drawing2D.GraphicsPath()
            Path.StartFigure()
            Path.AddLine(0, Me.Height, 0, 0)
            Path.AddLine(0, 0, Me.Width - 1, 0)
            Path.AddLine(Me.Width - 1, 0, Me.Width - 1, Me.Height)
            Using p As New Pen(bcolor)
                e.Graphics.DrawPath(p, Path)
            End Using
#End Region
        End If

        Try
            Using Border_Color_Pen As New Pen(bcolor)
                e.Graphics.DrawLine(Border_Color_Pen, 0, 0, 0, Me.Height)  'tab client area
                e.Graphics.DrawLine(Border_Color_Pen, 0, 0, Me.Width, 0)  'tab client area
            End Using
        Catch ex As Exception
        End Try


        Try
            If Me.IsSelected = False Then
                Dim tab_index As Integer = Me.Parent.Controls.GetChildIndex(Me)
                If tab_index <> 0 Then
                    If tab_index <> Me.Parent.Controls.Count - 2 Then

                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        Using stringFormat As New StringFormat()
            stringFormat.FormatFlags = StringFormatFlags.NoWrap
            stringFormat.LineAlignment = StringAlignment.Center
            stringFormat.Trimming = StringTrimming.EllipsisCharacter
            ' The title is drawn only on unpinned tabs at least 50 px wide, on one line and
            ' trimmed with an ellipsis. The text box starts at X 30 when the favicon shows and at
            ' X 8 when it does not: for a width of 200 that gives a box 155 or 174 px wide.
            If Me.Width >= 50 And Not IsPinned Then
                Try
                    Using brush As SolidBrush = If(Me.IsSelected, New System.Drawing.SolidBrush(Functions.ContrastColor(AppSettings.TabColor)), New System.Drawing.SolidBrush(Functions.ContrastColor(Functions.AvgColor(AppSettings.TabColor))))
                        If Me.TabImage.Visible Then
                            e.Graphics.DrawString(DirectCast(AttachedControl, NewTab).browser.Title, MyFont, brush, New Rectangle(New Point(30, 2), New Size(CInt(Me.Width - 45), CInt(Me.Height) - 2)), stringFormat)
                        Else
                            e.Graphics.DrawString(DirectCast(AttachedControl, NewTab).browser.Title, MyFont, brush, New Rectangle(New Point(8, 2), New Size(CInt(Me.Width - 26), CInt(Me.Height) - 2)), stringFormat)
                        End If

                    End Using
                Catch ex As Exception
                End Try

            End If
            stringFormat.Dispose()
        End Using
    End Sub
 
    ''' <summary>
    ''' Unpinned tabs narrower than 50 px hide the favicon, while pinned tabs always show it. The
    ''' height is held at 28.
    ''' </summary>
    Private Sub Tab_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        If Not IsPinned Then
            If Me.Width < 50 Then
                TabImage.Visible = False
            Else
                TabImage.Visible = True
            End If
        Else
            TabImage.Visible = True
        End If
        If Me.Height <> 28 Then
            Me.Height = 28
        End If
    End Sub

    ''' <summary>
    ''' Also runs on moves and resizes; it re-applies the 28 px height and repaints the page.
    ''' </summary>
    Sub UpdateTabPaint() Handles Me.LocationChanged, Me.SizeChanged
        Try
            If Me.Height <> 28 Then
                Me.Height = 28
            End If
            DirectCast(AttachedControl, NewTab).Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NewTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewTabToolStripMenuItem.Click
        mytabcont.AddTab(True)
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        DirectCast(AttachedControl, NewTab).browser.Reload(True)
    End Sub

    Private Sub CloneTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloneTabToolStripMenuItem.Click
        mytabcont.AddTab(DirectCast(AttachedControl, NewTab).browser.Source.ToString, True)
    End Sub

    ''' <summary>
    ''' Rebuilds the Recently Closed submenu on every opening. Old items are disposed, and each
    ''' RecentTabURLs entry is inserted at the top, so the newest appears first. The submenu is
    ''' disabled when empty, and only the Pin or Unpin item that applies is shown.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim m As MainForm = DirectCast(mytabcont.ParentForm, MainForm)
        For i As Integer = Me.RecentlyClosedTabsToolStripMenuItem.DropDownItems.Count - 1 To 0 Step -1
            Me.RecentlyClosedTabsToolStripMenuItem.DropDownItems(i).Dispose()
        Next
        For Each str As String In m.RecentTabURLs
            Dim recentitem As New RecentTabItem(str)
            RecentlyClosedTabsToolStripMenuItem.DropDownItems.Insert(0, recentitem)
        Next
        If RecentlyClosedTabsToolStripMenuItem.DropDownItems.Count = 0 Then
            RecentlyClosedTabsToolStripMenuItem.Enabled = False
        Else
            RecentlyClosedTabsToolStripMenuItem.Enabled = True
        End If
        If Not IsPinned Then
            Me.PinTabToolStripMenuItem.Visible = True
            Me.UnPinToolstripmenuitem.Visible = False
        Else
            Me.PinTabToolStripMenuItem.Visible = False
            Me.UnPinToolstripmenuitem.Visible = True
        End If
    End Sub

    Private Sub CloseThisTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseThisTabToolStripMenuItem.Click
        BeginCloseTab()
    End Sub

    ''' <summary>
    ''' Starts closing every other tab, animated by default.
    ''' </summary>
    Private Sub CloseAllTabsButThisToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseAllTabsButThisToolStripMenuItem.Click
        For Each t As Tab In mytabbar.Tabs
            If t IsNot Me Then
                t.BeginCloseTab()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes tabs from last to first, without animation while the main form is shutting down. It
    ''' pumps messages until the strip is empty, so pending close timers can finish, then waits 100
    ''' ms and opens a fresh tab.
    ''' </summary>
    Private Sub CloseAllTabsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseAllTabsToolStripMenuItem.Click
        For i As Integer = mytabbar.Tabs.Count - 1 To 0 Step -1
            mytabbar.Tabs(i).BeginCloseTab(IIf(MainForm.GetMainformHook.isShuttingDownMainForm, False, True))
        Next
        While mytabbar.Tabs.Count <> 0
            Application.DoEvents()
        End While
        System.Threading.Thread.Sleep(100)
        mytabbar.AddTab()
    End Sub

    Private Sub BookmarkThisTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BookmarkThisTabToolStripMenuItem.Click
        ' Favourites are stored as "Title@Source" and saved, then every open page refreshes its
        ' favourites list.
        AppSettings.Favorites.Add(DirectCast(AttachedControl, NewTab).browser.Title & "@" & DirectCast(AttachedControl, NewTab).browser.Source.ToString)
        AppSettings.Save()
        For i As Integer = 0 To mytabbar.Tabs.Count - 1
            DirectCast(mytabbar.Tabs.Item(i).AttachedControl, NewTab).RefreshFavs()
        Next
    End Sub

    ''' <summary>
    ''' Adds every open tab as a favourite, saving after each one, then refreshes each page's list.
    ''' </summary>
    Private Sub BookmarksAllTabs_Click(sender As System.Object, e As System.EventArgs) Handles BookmarksAllTabs.Click
        For i As Integer = 0 To mytabbar.Tabs.Count - 1
            AppSettings.Favorites.Add(DirectCast(mytabbar.Tabs.Item(i).AttachedControl, NewTab).browser.Title & "@" & DirectCast(mytabbar.Tabs.Item(i).AttachedControl, NewTab).browser.Source.ToString)
            AppSettings.Save()
        Next
        For i As Integer = 0 To mytabbar.Tabs.Count - 1
            DirectCast(mytabbar.Tabs.Item(i).AttachedControl, NewTab).RefreshFavs()
        Next
    End Sub

    Private Sub Tab_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Shift Then
            isShiftDown = False
        End If
    End Sub

    ''' <summary>
    ''' Closes every tab whose source equals this tab's source, including this tab itself.
    ''' </summary>
    Private Sub ClearAllTabsLikeThisToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearAllTabsLikeThisToolStripMenuItem.Click
        For i As Integer = 0 To mytabbar.Tabs.Count - 1
            If DirectCast(mytabbar.Tabs.Item(i).AttachedControl, NewTab).browser.Source = DirectCast(AttachedControl, NewTab).browser.Source Then
                mytabbar.Tabs.Item(i).BeginCloseTab()
            End If
        Next
    End Sub

    Private Sub PinTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PinTabToolStripMenuItem.Click
        IsPinned = True
    End Sub

    ''' <summary>
    ''' After unpinning, the tab moves to the index equal to the pinned count, just after the pinned
    ''' group: with two pinned tabs left it goes to index 2.
    ''' </summary>
    Private Sub UnPinToolstripmenuitem_Click(sender As System.Object, e As System.EventArgs) Handles UnPinToolstripmenuitem.Click
        IsPinned = False
        Dim pinnedcountremoval As Integer = mytabbar.PinnedTabs.Count
        Try
            mytabbar.TabPanel.Controls.SetChildIndex(Me, pinnedcountremoval)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TabCenterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TabCenterToolStripMenuItem.Click
        Dim tm As New TabManager(mytabcont)
        tm.Show()
    End Sub

    Private Sub NewSourceCodeTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewSourceCodeTabToolStripMenuItem.Click
        mytabbar.AddSourceTab(Application.StartupPath & "\newtab\newtab.html")
    End Sub

    ''' <summary>
    ''' Keeps the margin at zero so headers sit flush in the strip.
    ''' </summary>
    Private Sub Tab_MarginChanged(sender As Object, e As System.EventArgs) Handles Me.MarginChanged
        If Me.Margin.All <> 0 Then
            Me.Margin = New Padding(0)
        End If
    End Sub

    Private Sub ClearRecentTabsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearRecentTabsToolStripMenuItem.Click
        DirectCast(Me.ParentForm, MainForm).RecentTabURLs.Clear()
    End Sub

    ''' <summary>
    ''' Holds the close button at 9×9 px whatever layout tries to set.
    ''' </summary>
    Private Sub TabClose_SizeChanged(sender As Object, e As System.EventArgs) Handles TabClose.SizeChanged
        If Not (TabClose.Width = 9 And TabClose.Height = 9) Then
            Me.TabClose.Size = New Size(9, 9)
        End If
    End Sub
End Class
