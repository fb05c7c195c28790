''' <summary>
''' Tab-strip control that keeps Tab controls as children of TabPanel, next to a NewTabButton that
''' must remain the last child. Tabs rebuilds its list from those children on every read, and the
''' selection, sizing and pinned queries all depend on it. The AddTab variants build a Tab, place it
''' just before the button, start it with BeginOpenTab and redraw. SelectTab and RemoveTab keep
''' exactly one tab flagged as selected and raise SelectedTabChanged. Mouse events from the strip
''' and its panel are re-raised as the All* events.
''' </summary>
Public Class TabStrip
    ''' <summary>
    ''' Handed to every Tab this strip creates; only the TabControl constructor sets it, so the
    ''' parameterless constructor leaves it Nothing.
    ''' </summary>
    Public mytab As TabControl
    Public initallcount As Integer = -1
    Public initcurrcount As Integer = 1
#Region "Properties"
    ''' <summary>
    ''' Recolects the tabs
    ''' </summary>
    Public ReadOnly Property Tabs() As List(Of Tab)
        Get
            ' The same list instance is cleared and refilled on every read, so a list obtained
            ' earlier changes whenever Tabs is read again.
            _tabs.Clear()
            For i = 0 To Me.TabPanel.Controls.Count - 1
                ' The button is recognised by its Name; every other child is cast to Tab, so any
                ' non-Tab child with a different name makes this getter throw
                ' InvalidCastException.
                If Me.TabPanel.Controls(i).Name <> Me.NewTabButton.Name Then
                    _tabs.Add(CType(Me.TabPanel.Controls(i), Tab))
                End If
            Next
            Return _tabs
        End Get
    End Property
    Private _tabs As List(Of Tab) = New List(Of Tab)
    Private _ftw As Integer = 280
    ''' <summary>
    ''' Gets/Sets the maximun width of a tab
    ''' </summary>
    Public Property FixedTabWidth() As Integer
        Get
            Try
                ' Example: Width 1000, button 30, four tabs: (1000-30-20)/4 = 237.5, which becomes
                ' 238 when stored as Integer; with two tabs, 475 is capped to 240. With no tabs
                ' the division yields Infinity, the Integer conversion throws, and the previous
                ' value is returned.
                _ftw = ((Me.Width - Me.NewTabButton.Width - 20) / Me.Tabs.Count)
                If _ftw > 240 Then
                    _ftw = 240
                End If
            Catch ex As Exception
            End Try
            Return _ftw
        End Get
        Set(ByVal value As Integer)
            _ftw = value
        End Set
    End Property
#End Region
#Region "Functions"
    ''' <summary>
    ''' Addtab to this TabStrip
    ''' </summary>
    Public Sub AddTab(Optional ByVal selected As Boolean = True, Optional ByVal pinned As Boolean = False)
        Dim t As Tab = New Tab(mytab, Me, selected, pinned)
        Me.TabPanel.Controls.Add(t)
        t.IsPinned = pinned
        ' After Add the new tab is last, so moving it to Count-2 puts it ahead of the button:
        ' [T1,T2,B] becomes [T1,T2,B,T3] and then [T1,T2,T3,B].
        Me.TabPanel.Controls.SetChildIndex(t, Me.TabPanel.Controls.Count - 2)
        t.BeginOpenTab(selected)
        Refresh()
    End Sub

    Public Sub AddTab(ByVal url As String, Optional ByVal selected As Boolean = True, Optional ByVal pinned As Boolean = False)
        Dim t As Tab = New Tab(mytab, Me, url, selected, pinned)
        t.IsPinned = pinned
        Me.TabPanel.Controls.Add(t)
        Me.TabPanel.Controls.SetChildIndex(t, Me.TabPanel.Controls.Count - 2)
        t.BeginOpenTab(selected)
        Refresh()
    End Sub

    ''' <summary>
    ''' Always selected and never pinned; this constructor overload is marked by its leading True
    ''' argument.
    ''' </summary>
    Public Sub AddSourceTab(ByVal url As String)
        Dim t As Tab = New Tab(True, mytab, Me, url)
        Me.TabPanel.Controls.Add(t)
        Me.TabPanel.Controls.SetChildIndex(t, Me.TabPanel.Controls.Count - 2)
        t.BeginOpenTab(True)
        Refresh()
    End Sub

    Public Sub AddTab(ByVal nt As NewTab, Optional ByVal selected As Boolean = True)
        Dim t As Tab = New Tab(mytab, Me, nt, selected)
        Me.TabPanel.Controls.Add(t)
        Me.TabPanel.Controls.SetChildIndex(t, Me.TabPanel.Controls.Count - 2)
        t.BeginOpenTab(selected)
        Refresh()

    End Sub
    ''' <summary>
    ''' Removes the selected <paramref name="tab"></paramref> of this <see cref="TabStrip"/>
    ''' </summary>
    ''' <param name="addnew">If the value is False, make sure you ALWAYS have at least one tab</param>
    Public Sub RemoveTab(ByVal tab As Tab, Optional ByVal addnew As Boolean = True)
        ' Removing before disposing keeps the closed tab out of Tabs; the last remaining tab is
        ' then selected, whichever position the closed tab had.
        Me.TabPanel.Controls.Remove(tab)
        tab.Dispose()
        If Me.Tabs.Count > 0 Then
            SelectTab(Me.Tabs(Me.Tabs.Count - 1))
        Else
            ' With addnew False and no tabs left, the strip stays empty and SelectedTab returns
            ' Nothing.
            If addnew Then
                Me.AddTab()
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the tab <paramref name="tab"></paramref> and uannounce to all the tabs
    ''' </summary>
    Public Sub SelectTab(ByVal tab As Tab)
        Try
            ' Errors are swallowed, and the panel is still invalidated and SelectedTabChanged
            ' raised, even when tab is Nothing.
            tab.IsSelected = True
            For Each ctab As Tab In Me.Tabs
                If ctab IsNot tab Then ctab.IsSelected = False
                ctab.Invalidate()
            Next
        Catch ex As Exception

        End Try
        Me.TabPanel.Invalidate()
        RaiseEvent SelectedTabChanged()
    End Sub
    ''' <summary>
    ''' Reutns the selected tab
    ''' </summary>
    Public ReadOnly Property SelectedTab() As Tab
        Get
            ' Returns the first selected tab; if none is flagged, the last tab is returned, and
            ' with zero tabs the loop never runs and the property returns Nothing.
            For i = 0 To Me.Tabs.Count - 1
                If Me.Tabs(i).IsSelected Then Return Me.Tabs(i)
                If i = Me.Tabs.Count - 1 Then Return Me.Tabs(Me.Tabs.Count - 1)
            Next
        End Get
    End Property
#End Region
#Region "Controls"
    ''' <summary>
    ''' Both buttons add a selected, unpinned tab with the default overload.
    ''' </summary>
    Private Sub picturebox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabButton.Click, MiniNewTabButton.Click
        AddTab()
    End Sub
    Private Sub picturebox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiniNewTabButton.MouseEnter
        MiniNewTabButton.Image = Functions.SetPixels(Color.Silver, My.Resources.plus)
    End Sub
    Private Sub picturebox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiniNewTabButton.MouseLeave
        ' The white image is restored only when the cursor is outside this rectangle.
        If Not MiniNewTabButton.ClientRectangle.Contains(Me.PointToClient(Control.MousePosition)) Then
            MiniNewTabButton.Image = Functions.SetPixels(Color.White, My.Resources.plus)
        End If
    End Sub
    Private Sub TabPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPanel.Paint
        e.Graphics.DrawLine(Pens.DimGray, New Point(0, Me.Height), New Point(Me.Width, Me.Height))
    End Sub
#End Region

    Public Event AllMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
    Public Event AllMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
    Public Event AllMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
    ''' <summary>
    ''' The original sender is passed on, so handlers receive coordinates relative to the strip or
    ''' to the panel, whichever raised the event.
    ''' </summary>
    Private Sub TabBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, TabPanel.MouseDown
        RaiseEvent AllMouseDown(sender, e)
    End Sub
    Private Sub TabBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, TabPanel.MouseMove
        RaiseEvent AllMouseMove(sender, e)
    End Sub
    Private Sub TabBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, TabPanel.MouseUp
        RaiseEvent AllMouseUp(sender, e)
    End Sub
    Private Sub Message_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown, TabPanel.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
        End If
    End Sub


#Region "Extensions"

    Public Event SelectedTabChanged()
    Private Sub TabPanel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick, TabPanel.DoubleClick
        ' Any state other than Normal, minimized included, switches to Normal; ParentForm must be
        ' set.
        If Me.ParentForm.WindowState = FormWindowState.Normal Then
            Me.ParentForm.WindowState = FormWindowState.Maximized
        Else
            Me.ParentForm.WindowState = FormWindowState.Normal
        End If
    End Sub
    ''' <summary>
    ''' Gets all pinned tabs
    ''' </summary>
    Public ReadOnly Property PinnedTabs() As List(Of Tab)
        Get
            ' Unlike Tabs, this returns a new list on each read.
            Dim pinnedList As New List(Of Tab)
            For Each tab In Me.Tabs
                If tab.IsPinned Then
                    pinnedList.Add(tab)
                End If
            Next
            Return pinnedList
        End Get
    End Property


    Public Sub ResizeAllTabs()
        Try
            ' Pinned tabs take a fixed 35 pixels each, and the remaining width is shared among the
            ' unpinned tabs.
            Dim ValForPinned As Integer = PinnedTabs.Count * 35
            GC.Collect(GC.MaxGeneration, GCCollectionMode.Forced)
            ' Example: Width 1000, button 30, two pinned among six tabs: (1000-30-20-70)/4 = 220.
            ' Because w is a Double, dividing by zero when every tab is pinned gives Infinity
            ' rather than an exception.
            Dim w As Double = ((Me.Width - Me.NewTabButton.Width - 20 - ValForPinned) / (Me.Tabs.Count - PinnedTabs.Count))
            If w > 240 Then
                w = 240
            End If
            ' If the share drops below 5 pixels, all widths are left unchanged.
            If w < 5 Then
                Exit Sub
            End If
            For Each tab In Tabs
                ' Tabs whose CloseTimer is running keep their current width.
                If Not tab.CloseTimer.Enabled Then
                    If Not tab.IsPinned Then
                        tab.Width = w
                        tab.Invalidate()
                    Else
                        tab.Width = 35
                        tab.Invalidate()
                    End If

                End If
            Next
        Catch ex As Exception
        End Try

    End Sub
#End Region
    Public Sub New(ByVal tab As TabControl)
        InitializeComponent()
        Me.mytab = tab
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub TabPanel_PaddingChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPanel.PaddingChanged, TabPanel.MarginChanged
        ' Padding.All is -1 when the sides differ, so uneven padding is also reset; setting zero
        ' fires the event again, but by then the check fails, so it does not loop.
        If TabPanel.Padding.All <> 0 Then
            TabPanel.Padding = New Padding(0)
        End If
        If TabPanel.Margin.All <> 0 Then
            TabPanel.Margin = New Padding(0)
        End If

    End Sub

End Class
