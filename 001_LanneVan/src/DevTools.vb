' Builds a developer-tools window that follows the selected tab of a shared TabControl and shows
' that tab's links, images, cookies, console messages and a DOM tree. Changing tabs, or clicking
' the refresh button, runs mytc_SelectedTabChanged, which refills every list from the tab's
' pipe-separated strings and hooks its console. A timer polls the main form's selected browser and
' rebuilds the DOM tree only when the page's URL has changed. Six toolbar buttons bring one of six
' stacked, equally sized panels to the front. On load, the window takes the right half of the
' screen and moves the main form to the left half.
Imports Awesomium.Windows.Forms
Imports HtmlAgilityPack

Public Class DevTools
    Public WithEvents mytc As TabControl
    Public WithEvents CurrentTab As NewTab
    Public LastTreeViewURL As String = ""

    Public Sub New(ByVal tabcontrol As TabControl)
        InitializeComponent()
        mytc = tabcontrol
        Me.Size = Me.Size
    End Sub

    ''' <summary>
    ''' Releases mouse capture and passes a non-client mouse-down to the default window procedure,
    ''' so pressing the title or URL label drags the window.
    ''' </summary>
    Private Sub DevTools_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Title.MouseDown, CurrentURL.MouseDown
        If (e.Button = MouseButtons.Left) Then
            sender.Capture = False
            Dim msg As _
            Message = Message.Create(Handle, &HA1, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Private Sub closebutton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub 'closebutton_Click

    Private Sub maxbutton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Me.WindowState = FormWindowState.Normal Then
            Me.SetWindowState(FormWindowState.Maximized)
        Else
            Me.SetWindowState(FormWindowState.Normal)
        End If
    End Sub

    Public Sub SetWindowState(ByVal state As Windows.Forms.FormWindowState)
        Me.WindowState = state
        If state = FormWindowState.Maximized Then
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stayontop.CheckedChanged
        Me.TopMost = Me.Stayontop.Checked
    End Sub

    ''' <summary>
    ''' The outer Try swallows every failure, such as having no selected tab, which can leave the
    ''' lists partly filled.
    ''' </summary>
    Private Sub mytc_SelectedTabChanged() Handles mytc.SelectedTabChanged
        Try
            Dim previousTab As NewTab
            previousTab = CurrentTab
            Me.CurrentTab = mytc.SelectedTab.AttachedControl
            CurrentTab.GetResources(True)
            Dim src As Uri = CurrentTab.browser.Source()
            ' Shows only the host; a source with an empty host falls back to the tab's address-bar
            ' text.
            Me.CurrentURL.Text = src.Host
            If src.Host = "" Then
                Me.CurrentURL.Text = CurrentTab.urlbar.Text
            End If
            ConsoleLV.Items.Clear()
            LinkLB.Items.Clear()
            ImageLB.Items.Clear()
            CookieContainer.Items.Clear()

            ' Splitting an empty string still yields one empty entry, so each list gets at least
            ' one row.
            Dim LINKS() As String = CurrentTab.CurrentLinks.Split("|"c)
            Dim COOKIES() As String = CurrentTab.CurrentCookies.Split("|"c)
            Dim IMAGES() As String = CurrentTab.CurrentImageLinks.Split("|"c)
            For i = 0 To LINKS.Count - 1
                LinkLB.Items.Add(LINKS(i))
            Next
            For i = 0 To COOKIES.Count - 1
                ' A cookie such as "sid=abc" becomes the row ("sid", "abc"); each additional '='
                ' in the value adds another subitem.
                Dim lvi As New ListViewItem(COOKIES(i).Split("="c))
                CookieContainer.Items.Add(lvi)
            Next
            For i = 0 To IMAGES.Count - 1
                ImageLB.Items.Add(IMAGES(i))
            Next
            Try
                ' Selecting the first image raises ImageLB_SelectedIndexChanged, which loads that
                ' image into the preview.
                LinkLB.SelectedIndex = 0
                ImageLB.SelectedIndex = 0
            Catch ex As Exception

            End Try
            UpdateConsole()
            ' After the initial fill, the console list is rebuilt each time the tab's console
            ' reports a new message.
            AddHandler CurrentTab.Console.ConsoleMessageAdded, AddressOf UpdateConsole
        Catch ex As Exception

        End Try
      
    End Sub

    Public Sub AddLinkTab(ByVal sender As Object, ByVal e As EventArgs)
        Dim LINK As System.Windows.Forms.Label = sender
        ' Asks the user first and passes the label's text as the argument that AddTabURL receives
        ' on confirmation.
        Call MainForm.NotifyUserWithArgument("Would you like to open the link " & LINK.Text & "?", My.Resources.link, New Action(Of Object)(AddressOf AddTabURL), LINK.Text, "Open link...", Nothing)
    End Sub

    Public Sub AddTabURL(ByVal url As String)
        mytc.AddTab(url, True)
    End Sub

    Private Sub DevTools_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Splits the width into six equal button slots; the Integer assignment rounds. For a width
        ' of 605, 605/6 = 100.83 rounds to 101, giving positions 0, 101 … 505.
        Dim diff As Integer = (Me.ClientSize.Width / 6)
        InspectorBtn.Location = New Point(0, 79)
        LinksBtn.Location = New Point(diff, 79)
        ImgButton.Location = New Point(diff * 2, 79)
        CookieBtn.Location = New Point(diff * 3, 79)
        ConsoleBtn.Location = New Point(diff * 4, 79)
        DOMbtn.Location = New Point(diff * 5, 79)
        InspectorBtn.Width = diff
        LinksBtn.Width = diff
        ImgButton.Width = diff
        CookieBtn.Width = diff
        ConsoleBtn.Width = diff
        ' The last button absorbs the rounding remainder; in the 605 example, 605 − (404 + 101) =
        ' 100, so the row ends exactly at the right edge.
        DOMbtn.Width = Me.ClientSize.Width - (ConsoleBtn.Location.X + ConsoleBtn.Width)
    End Sub

    Private Sub ExButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton1.Click
        mytc_SelectedTabChanged()
    End Sub

    Private Sub DevTools_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim AllPanels As New List(Of System.Windows.Forms.Panel)
        AllPanels.AddRange({InspectPanel, ImagePanel, LinksPanel, CookiePanel, ConsolePanel, dompanel})
        For Each pane In AllPanels
            ' The top 109 pixels are left for the title and buttons; each panel fills the rest and
            ' stays anchored on all sides while resizing.
            pane.Size = New Size(Me.ClientSize.Width, Me.ClientSize.Height - 109)
            pane.Location = (New Point(0, 109))
            pane.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        Next
        Me.InspectPanel.BringToFront()
        ' Fills the panels before sizing, so the first view matches the currently selected tab.
        mytc_SelectedTabChanged()
        ' Halves the working area; the main form takes the left half at the origin, and this
        ' window sits beside it at x = width/2.
        Me.Size = New Size(My.Computer.Screen.WorkingArea.Width / 2, My.Computer.Screen.WorkingArea.Height)
        MainForm.GetMainformHook.Size = Me.Size
        MainForm.GetMainformHook.Location = New Point(0, 0)
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width / 2, 0)
    End Sub

    Private Sub LinksBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinksBtn.Click
        Me.LinksPanel.BringToFront()
    End Sub

    Private Sub ImgButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImgButton.Click
        Me.ImagePanel.BringToFront()
    End Sub

    Private Sub CookieBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CookieBtn.Click
        CookiePanel.BringToFront()
    End Sub

    Private Sub ConsoleBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsoleBtn.Click
        ConsolePanel.BringToFront()
    End Sub

    Private Sub InspectorBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InspectorBtn.Click
        InspectPanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the tab's stored items instead of appending, so it always
    ''' mirrors the console.
    ''' </summary>
    Private Sub UpdateConsole()
        Try
            ConsoleLV.Items.Clear()
            For i = 0 To CurrentTab.Console.ConsoleItems.Count - 1
                ' Each stored item is split on '|' into the columns of one row.
                ConsoleLV.Items.Add(New ListViewItem(CurrentTab.Console.ConsoleItems(i).Split("|"c)))
            Next

            ' Scrolls to the newest row; with no rows the index is −1, and the resulting exception
            ' is swallowed.
            ConsoleLV.Items(ConsoleLV.Items.Count - 1).EnsureVisible()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ImageLB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageLB.SelectedIndexChanged
        ' The PictureBox loads the selected image straight from its URL string.
        ImagePB.ImageLocation = ImageLB.SelectedItem
    End Sub

    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CookieContainer.SizeChanged
        ' Splits the cookie list evenly between the name and value columns.
        CookieContainer.Columns(0).Width = CookieContainer.Width / 2
        CookieContainer.Columns(1).Width = CookieContainer.Width / 2
    End Sub

    Private Sub ConsoleTXT_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ConsoleTXT.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter runs the typed text as JavaScript in the current tab's browser
            ' through its console, then clears the box.
            CurrentTab.Console.AddJavascriptIntoConsole(ConsoleTXT.Text, CurrentTab.browser)
            ConsoleTXT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected link in a new tab; nothing happens when no link is selected.
    ''' </summary>
    Private Sub ExButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton2.Click
        If LinkLB.SelectedIndex > -1 Then
            mytc.AddTab(LinkLB.SelectedItem)

        End If
    End Sub

    Private Sub ExButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton3.Click
        Try
            If ImagePB.Image IsNot Nothing Then
                Dim imageclass As System.Drawing.Bitmap = ImagePB.Image
                Dim SaveDialog As New SaveFileDialog
                SaveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                SaveDialog.Filter = "JPEG |*.jpeg|GIF |*.gif|PNG |*.png|Bitmap |*.bmp"
                If SaveDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    ' FilterIndex is 1-based and follows the order of the filter string: JPEG,
                    ' GIF, PNG, then Bitmap.
                    Select Case SaveDialog.FilterIndex
                        Case 1
                            imageclass.Save(SaveDialog.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case 2
                            imageclass.Save(SaveDialog.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                        Case 3
                            imageclass.Save(SaveDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
                        Case 4
                            imageclass.Save(SaveDialog.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                    End Select
                    MessageBox.ShowMessage("Developer", "Image saved succesfully!", My.Resources.computer, Me, "OK", False, False)
                End If
                SaveDialog.Dispose()
            End If
        Catch ex As Exception
            ' Any exception, including one from the dialog or from Save, ends here with a single
            ' error message.
            MessageBox.ShowMessage("Developer", "Could not save image!", System.Drawing.SystemIcons.Error.ToBitmap, Me, "OK", False, False)
        End Try

    End Sub

    Private Sub ExButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExButton4.Click
        Try
            ' With no selection or a failed AddTab, the exception is swallowed and no tab opens.
            mytc.AddTab(ImageLB.SelectedItem)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub minbutton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.SetWindowState(FormWindowState.Minimized)
    End Sub

    ''' <summary>
    ''' Tells the user, then reloads the inspector page.
    ''' </summary>
    Private Sub Inspector_Crashed(ByVal sender As Object, ByVal e As Awesomium.Core.CrashedEventArgs) Handles Inspector.Crashed
        MainForm.NotifyUser("The DevTools inspector has crashed and will attempt to reload!", My.Resources.nuclear, Nothing, "", Nothing)
        Inspector.Reload(True)
    End Sub

    Private Sub Awesomium_Windows_Forms_WebControl_ResponsiveChanged(ByVal sender As Object, ByVal e As Awesomium.Core.ResponsiveChangedEventArgs) Handles Inspector.ResponsiveChanged
        ' Only a change to unresponsive acts: the inspector is stopped before it is reloaded.
        If e.IsResponsive = False Then
            MainForm.NotifyUser("The DevTools inspector has become unresponsive and will reload!", System.Drawing.SystemIcons.Warning.ToBitmap, Nothing, "", Nothing)
            Inspector.Stop()
            Inspector.Reload(True)
        End If
    End Sub

    Private Sub ConsoleLV_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsoleLV.SizeChanged
        ' The second column is fixed at 100 pixels; the first gets the width minus 150.
        ConsoleLV.Columns(1).Width = 100
        ConsoleLV.Columns(0).Width = ConsoleLV.Width - 150
    End Sub

    Private Sub ConsoleLV_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ConsoleLV.ItemSelectionChanged
        ' Only single-column console rows are copied into the input box for re-running; blank ones
        ' are ignored.
        If e.Item.SubItems.Count = 1 Then
            If String.IsNullOrWhiteSpace(e.Item.SubItems(0).Text) Then Return
            ConsoleTXT.Text = e.Item.SubItems(0).Text
        End If

    End Sub

    ''' <summary>
    ''' A tree node that keeps the parsed HtmlAgilityPack node it was built from.
    ''' </summary>
    Public Class CustomNode
        Inherits TreeNode

        Public Sub New(ByVal text As String, ByVal ele As HtmlNode)
            Me.Text = text
            HTMLElement = ele
        End Sub

        Public Property HTMLElement As HtmlNode
    End Class


    ''' <summary>
    ''' Reads the DOM from the main form's selected tab, not from CurrentTab, and rebuilds the
    ''' children of the tree's first root node.
    ''' </summary>
    Public Sub GetDocumentStructure()

        TreeView1.Nodes.Item(0).Nodes.Clear()
        Dim nodes = TreeView1.Nodes.Item(0)
        ' Joining head and body outerHTML drops the html element and doctype, so the parsed
        ' top-level nodes are head and body.
        Dim html = CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab).browser.ExecuteJavascriptWithResult("document.head.outerHTML + document.body.outerHTML;")
        Dim doc As New HtmlAgilityPack.HtmlDocument
        doc.LoadHtml(html)
        ' Each top-level parsed node is added under the first root through the recursion in
        ' GetElements.
        For I = 0 To doc.DocumentNode.ChildNodes.Count - 1
            GetElements(nodes, doc.DocumentNode.ChildNodes(I))
        Next
        TreeView1.ExpandAll()

    End Sub

    ''' <summary>
    ''' Adds a tree node for the element, then recurses into its child nodes, so the tree mirrors
    ''' the parsed document's depth.
    ''' </summary>
    Public Sub GetElements(ByVal node As TreeNode, ByVal ele As HtmlNode)
        Dim attr = ele.Attributes
        Dim temp = ""
        For i = 0 To attr.Count - 1
            temp = temp & " " & attr(i).Name & "=" & Chr(34) & attr(i).Value & Chr(34)
        Next
        temp = ""

        ' Text nodes are shown as their raw outer HTML instead of as a tag.
        If ele.OriginalName = "#text" Then
            Dim nod As New CustomNode(ele.OuterHtml, ele)
            node.Nodes.Add(nod)
            For Q = 0 To ele.ChildNodes.Count - 1
                GetElements(nod, ele.ChildNodes(Q))
            Next
        Else
            ' Element nodes are labelled as an opening tag built from the element's original name.
            Dim nod2 As New CustomNode("<" & ele.OriginalName & temp & ">", ele)
            node.Nodes.Add(nod2)
            For Q = 0 To ele.ChildNodes.Count - 1
                GetElements(nod2, ele.ChildNodes(Q))
            Next


        End If


    End Sub

    ''' <summary>
    ''' Polls the selected browser and rebuilds the tree only when the document is ready, loading
    ''' has finished, and the URL differs from the last one built.
    ''' </summary>
    Private Sub ConsoleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsoleTimer.Tick
        If CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab).browser.IsDocumentReady = True And CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab).browser.IsLoading = False Then
            If CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab).browser.Source.ToString = LastTreeViewURL Then

            Else
                Try
                    GetDocumentStructure()
                    ' The URL is recorded only after a successful build, so a failed build is
                    ' retried on the next tick.
                    LastTreeViewURL = CType(MainForm.GetMainformHook.TabControl1.SelectedTab.AttachedControl, NewTab).browser.Source.ToString
                Catch ex As Exception

                End Try

            End If
        End If


    End Sub

    Private Sub DOMbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOMbtn.Click
        dompanel.BringToFront()
    End Sub
End Class
