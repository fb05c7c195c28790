' Wraps a TabStrip so callers add, remove, select and list tabs through one control, and re-raises
' its mouse and selection events. SaveSession writes one text entry per browser tab into
' AppSettings.Session and saves it. RestoreSession rebuilds tabs from those entries, selects the
' last one and then queues an update check. Closed tabs are logged as "title|source" in
' MainForm.RecentTabURLs, and AddRecentTab can later reopen them.
Imports System.Threading

Public Class TabControl

    Public Sub AddTab(Optional ByVal selected As Boolean = True)
        ' The final False goes in the slot where RestoreSession passes its pinned flag, so tabs
        ' opened here start unpinned.
        Me.TabStrip.AddTab(selected, False)
    End Sub

    Public Sub AddTab(ByVal url As String, Optional ByVal selected As Boolean = True)
        Me.TabStrip.AddTab(url, selected, False)
    End Sub

    Public Sub AddRecentTab(ByVal nt As NewTab, Optional ByVal selected As Boolean = True)
        Me.TabStrip.AddTab(nt, selected)
    End Sub


    Public Sub RemoveTab(ByVal tab As Tab)
        ' The tab is removed before it is logged. If reading its NewTab browser fails, the
        ' exception is swallowed and the tab is not added to the recent list.
        Me.TabStrip.RemoveTab(tab, True)
        Try
            MainForm.RecentTabURLs.Add(CType(tab.AttachedControl, NewTab).browser.Title & "|" & CType(tab.AttachedControl, NewTab).browser.Source.ToString)
        Catch ex As Exception
        End Try
    End Sub


    Public Sub SelectTab(ByVal tab As Tab)
        Me.TabStrip.SelectTab(tab)
    End Sub


    Public ReadOnly Property Tabs() As List(Of Tab)
        Get
            Return Me.TabStrip.Tabs
        End Get
    End Property


    Public ReadOnly Property SelectedTab() As Tab
        Get
            Return Me.TabStrip.SelectedTab
        End Get
    End Property


    Public Event AllMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
    ''' <summary>Redirects <see cref="TabStrip.AllMouseDown"/>.</summary>
    Private Sub TabStrip_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TabStrip.AllMouseDown, MyBase.MouseDown
        ' Handles both the strip's events and this control's own, so one subscription covers
        ' clicks anywhere in the control.
        RaiseEvent AllMouseDown(sender, e)
    End Sub

    Public Event AllMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
    ''' <summary>Redirects <see cref="TabStrip.AllMouseMove"/>.</summary>
    Private Sub TabStrip_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TabStrip.AllMouseMove, MyBase.MouseMove
        RaiseEvent AllMouseMove(sender, e)
    End Sub

    Public Event AllMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
    ''' <summary>Redirects <see cref="TabStrip.AllMouseUp"/>.</summary>

    Private Sub TabStrip_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TabStrip.AllMouseUp, MyBase.MouseUp
        RaiseEvent AllMouseUp(sender, e)
    End Sub
    ''' <summary>Redirects <see cref="TabStrip.SelectedTabChanged"/>.</summary>

    Public Event SelectedTabChanged()
    Private Sub TabStrip_SelectedTabChanged() Handles TabStrip.SelectedTabChanged
        RaiseEvent SelectedTabChanged()
    End Sub

    Public Sub SaveSession()

        Try
            ' The list is cleared first so it mirrors the current tabs. If an exception occurs
            ' midway, entries already added stay and the fallback page is appended after them.
            AppSettings.Session.Clear()
            For i As Integer = 0 To Me.TabStrip.Tabs.Count - 1
                If Not CType(Me.TabStrip.Tabs(i).AttachedControl, NewTab).browser.Source.ToString.Contains("data:text") Then
                    ' Tabs whose source contains data:text are skipped. A pinned tab in source
                    ' view at S is stored as "view-source:S|pinned".
                    AppSettings.Session.Add(IIf(CType(Me.TabStrip.Tabs(i).AttachedControl, NewTab).browser.IsSourceView, "view-source:", "") + CType(Me.TabStrip.Tabs(i).AttachedControl, NewTab).browser.Source.ToString + IIf(Me.TabStrip.Tabs(i).IsPinned, "|pinned", ""))
                End If

            Next
        Catch ex As Exception
            AppSettings.Session.Add("https://www.google.com")
        End Try




        AppSettings.Save()

        GC.Collect()

    End Sub

    Public Sub RestoreSession()
        Application.DoEvents()
        Dim sw As Stopwatch = Stopwatch.StartNew
        Try

        Catch ex As Exception

        End Try
        Dim a = 0
        Dim pinned As Boolean = False
        For Each var As String In AppSettings.Session
            pinned = False
            ' Any "|" marks the tab pinned, and the entry is cut at its first "|", so "S|pinned"
            ' restores S as a pinned tab.
            If var.Contains("|") Then
                var = var.Split("|"c)(0)
                pinned = True
            End If
            a += 1
            ' The counter a makes only the last entry selected; with three entries, only the third
            ' gets True.
            Me.TabStrip.AddTab(var, IIf(a = AppSettings.Session.Count, True, False), pinned)

        Next

        Console.WriteLine("Done restoring session " & sw.ElapsedMilliseconds.ToString)

        ' Guarantees at least one tab when the session was empty.
        If Me.Tabs.Count < 1 Then AddTab()

        Me.TabStrip.ResizeAllTabs()

        Try
            If Not Me.DesignMode Then
                Dim sym As WaitCallback
                sym = AddressOf MainForm.CheckForUpdates
                ' The update check runs on a pool thread, so restoring doesn't wait for it;
                ' failures to queue it are ignored.
                ThreadPool.QueueUserWorkItem(sym)
            End If
        Catch ex As Exception

        End Try

        GC.Collect()

    End Sub
End Class
