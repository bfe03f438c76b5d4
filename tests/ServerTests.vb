''' <summary>Adding, editing and deleting servers (issue 3).</summary>
Public Class ServerTests

    <Fact>
    Public Sub AddServer()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Server("Beta"))
            form.Show()

            ' The add dialog opens with empty fields.
            Dim titles As List(Of String) = Windows(Sub() Click(form.LinkServerAdd),
                Sub(window)
                    Dim dialog As EditServer = DirectCast(window, EditServer)
                    Assert.Equal("", dialog.TextBoxServerName.Text)
                    dialog.TextBoxServerName.Text = "Gamma"
                    dialog.TextBoxIpAddress.Text = "gamma.example"
                    dialog.TextBoxNewsFeedUrl.Text = "feed.xml"
                    dialog.CheckBoxFavorite.Checked = True
                    Click(dialog.LinkSave)
                End Sub)

            Assert.Equal({"Add Server"}, titles)
            ' The new server is appended last, both in the tree and in the saved file.
            Assert.Equal({"Alpha", "Beta", "Gamma"}, form.TreeViewServer.Nodes.Cast(Of TreeNode).Select(Function(node) node.Text))
            Assert.Equal({"Alpha", "Beta", "Gamma"}, SavedServers(form, "Name"))
            Assert.Equal("gamma.example", SavedServers(form, "IpAddress")(2))
            Assert.Equal("feed.xml", SavedServers(form, "NewsFeedUrl")(2))
            Assert.Equal("true", SavedServers(form, "IsFavorite")(2))
            ' Adding a server does not move the selection to it.
            Assert.Equal("Alpha", form.TreeViewServer.SelectedNode.Text)
            form.Close()
            ' The default stays on Alpha: adding does not change which server is saved as default.
            Assert.Equal({"true", "false", "false"}, SavedServers(form, "IsDefault"))
        End Using
    End Sub

    <Fact>
    Public Sub EditServer()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True) & Server("Beta"))
            form.Show()

            ' Edit acts on the selected server, here the default Alpha, and fills the dialog with
            ' its values.
            Dim titles As List(Of String) = Windows(Sub() Click(form.LinkServerEdit),
                Sub(window)
                    Dim dialog As EditServer = DirectCast(window, EditServer)
                    Assert.Equal("Alpha", dialog.TextBoxServerName.Text)
                    Assert.Equal("127.0.0.1", dialog.TextBoxIpAddress.Text)
                    dialog.TextBoxServerName.Text = "Alpha Prime"
                    dialog.TextBoxIpAddress.Text = "alpha.example"
                    Click(dialog.LinkSave)
                End Sub)

            Assert.Equal({"Edit Server"}, titles)
            ' The edited row keeps its position; only its fields change.
            Assert.Equal({"Alpha Prime", "Beta"}, SavedServers(form, "Name"))
            Assert.Equal("alpha.example", SavedServers(form, "IpAddress")(0))
            ' The tree node is renamed and stays selected.
            Assert.Equal("Alpha Prime", form.TreeViewServer.SelectedNode.Text)
            form.Close()
            Assert.Equal({"true", "false"}, SavedServers(form, "IsDefault"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteServer()
        Dim feed As String = Path.GetTempFileName()
        File.WriteAllText(feed, "<rss><channel><item><title>Opening day</title><description>Rates are x5.</description></item></channel></rss>")
        Using form As Form1 = NewForm1(Server("Alpha") & Server("Beta", isDefault:=True, newsFeedUrl:=feed))
            form.Show()
            ' The default server's feed has already loaded when the form is shown.
            Assert.NotEqual("", form.TextBoxNewsFeed.Text)

            ' The click is not wrapped in Windows, so delete has to finish without opening any
            ' modal window, and it removes the selected server.
            Click(form.LinkServerDelete)

            Assert.Equal({"Alpha"}, form.TreeViewServer.Nodes.Cast(Of TreeNode).Select(Function(node) node.Text))
            Assert.Equal({"Alpha"}, SavedServers(form, "Name"))
            ' The deleted server's name no longer stays in the status bar, and its news is
            ' cleared.
            Assert.NotEqual("Beta", form.StatusBarMessage.Text)
            Assert.Equal("", form.TextBoxNewsFeed.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveIsDisabledWhileTheNameOrTheAddressIsEmpty()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True))
            form.Show()

            Windows(Sub() Click(form.LinkServerEdit),
                Sub(window)
                    Dim dialog As EditServer = DirectCast(window, EditServer)
                    Assert.True(dialog.LinkSave.Enabled)
                    ' Setting Text raises the change that re-evaluates the Save link's Enabled
                    ' state.
                    dialog.TextBoxIpAddress.Text = ""
                    Assert.False(dialog.LinkSave.Enabled)
                    dialog.TextBoxIpAddress.Text = "alpha.example"
                    dialog.TextBoxServerName.Text = ""
                    Assert.False(dialog.LinkSave.Enabled)
                    ' Click skips a disabled link, so nothing is saved before the dialog closes.
                    Click(dialog.LinkSave)
                    dialog.Close()
                End Sub)

            Assert.Equal({"Alpha"}, form.TreeViewServer.Nodes.Cast(Of TreeNode).Select(Function(node) node.Text))
            ' The stored address is unchanged, because no edit was saved.
            Assert.Equal({"127.0.0.1"}, SavedServers(form, "IpAddress"))
        End Using
    End Sub

End Class
