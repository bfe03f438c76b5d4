''' <summary>The start and the main window (issue 2) and its tray menu (issue 6).</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartListsTheServersSelectsTheDefaultAndShowsItsNews()
        ' A local file path serves as the feed URL, and the form reads it like a feed.
        Dim feed As String = Path.GetTempFileName()
        File.WriteAllText(feed, "<rss version=""2.0""><channel><title>News</title>" &
                          "<item><title>Opening day</title><description>Rates are x5.</description></item>" &
                          "<item><title>Patch</title><description>Fixes.</description></item></channel></rss>")
        ' Beta is listed second but marked default, so the starting selection follows IsDefault,
        ' not position.
        Using form As Form1 = NewForm1(Server("Alpha") & Server("Beta", isDefault:=True, newsFeedUrl:=feed))
            form.Show()

            ' Tree nodes appear in config order.
            Assert.Equal({"Alpha", "Beta"}, form.TreeViewServer.Nodes.Cast(Of TreeNode).Select(Function(node) node.Text))
            Assert.Equal("Beta", form.TreeViewServer.SelectedNode.Text)
            ' The status bar shows the name of the selected server.
            Assert.Equal("Beta", form.StatusBarMessage.Text)
            Assert.True(form.LinkConnect.Enabled)
            Dim news As String = form.TextBoxNewsFeed.Text
            ' Each item's title comes before its description, and the items keep their order in
            ' the feed.
            Assert.True(news.IndexOf("Opening day") < news.IndexOf("Rates are x5.") AndAlso news.IndexOf("Rates are x5.") < news.IndexOf("Patch"), news)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingAnotherServerMakesItTheSavedDefault()
        ' Alpha's feed points at a port where nothing listens and Beta's at a missing file, so
        ' neither one yields any news.
        Using form As Form1 = NewForm1(Server("Alpha", newsFeedUrl:="http://127.0.0.1:1/feed.xml") & Server("Beta", isDefault:=True, newsFeedUrl:=Path.GetTempFileName() & ".missing"))
            form.Show()

            form.TreeViewServer.SelectedNode = form.TreeViewServer.Nodes(0)
            ' A feed that cannot be read leaves the news box empty instead of opening an error
            ' window.
            Assert.Equal("", form.TextBoxNewsFeed.Text)
            ' The default is written to the config on close, not when the server is selected.
            form.Close()

            ' After the reversal this reads Beta false, Alpha true: the selected server became the
            ' only saved default.
            Assert.Equal({"false", "true"}, SavedServers(form, "IsDefault").Reverse())
        End Using
    End Sub

    <Fact>
    Public Sub TrayMenuListsTheFavoritesConnectsToOneAndExits()
        ' With no client path set, connecting from the tray stops before any client is started.
        Using form As Form1 = NewForm1(Server("Alpha", isFavorite:=True) & Server("Beta", isDefault:=True) & Settings(withClient:=False))
            form.Show()
            Dim items As Menu.MenuItemCollection = form.NotifyIcon1.ContextMenu.MenuItems
            ' Only favorites are listed, ahead of the fixed Open and Exit items.
            Assert.Equal({"Alpha", "Open", "Exit"}, items.Cast(Of MenuItem).Select(Function(item) item.Text))

            ' Connecting starts, and stops at once here since no L2 executable is set.
            Assert.Equal({"L2 executable not specified"}, Windows(Sub() items(0).PerformClick()))
            ' Connecting from the tray also selects that server in the tree.
            Assert.Equal("Alpha", form.TreeViewServer.SelectedNode.Text)

            form.WindowState = FormWindowState.Minimized
            ' Open brings a minimized window back to Normal.
            items(1).PerformClick()
            Assert.Equal(FormWindowState.Normal, form.WindowState)

            ' Exit hides both the window and the tray icon, and saves the config with the selected
            ' server as default.
            items(2).PerformClick()
            Assert.False(form.Visible)
            Assert.False(form.NotifyIcon1.Visible)
            Assert.Equal({"true", "false"}, SavedServers(form, "IsDefault"))
        End Using
    End Sub

End Class
