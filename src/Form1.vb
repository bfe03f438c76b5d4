' Lists servers kept in an XML config file, shows them in a tree and a tray menu, and starts the
' L2 client against the chosen one. The settings DataSet is loaded lazily on first use and is the
' state every handler shares; each add, edit, delete or option change writes it back through
' Save_Config before the tree and tray menu are rebuilt. Selecting a node makes that server the
' only default and shows its news feed, and each rebuild selects the default again. Connecting
' resolves the server, checks that it answers, rewrites the hosts file entries for the two auth
' host names, then runs the client on a background thread whose lifetime blocks further launches
' and closing the form.
Option Strict On
Option Explicit On 

Imports System.ComponentModel
Imports System.Threading
Imports L2ConnectionManager.DataMapping.L2Connector.Schema
Imports L2ConnectionManager.DataMapping.L2Connector.Schema.L2ConnectorSchema
Imports System.IO
Imports System.Net
Imports System.Text

Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Private Member "

    ''' <summary>
    ''' Seconds left in the auto-connect countdown. Each one-second tick takes one off, so starting
    ''' from 6 the status bar shows 5, 4, 3, 2, 1, 0 and the connect fires on the sixth tick.
    ''' </summary>
    Private _AutoConnectTicker As Integer = 6
    ''' <summary>
    ''' The config folder is created by Save_Config if it is missing, and the file is read once by
    ''' the L2ConnectorDataSet property.
    ''' </summary>
    Private _ConfigFile As String = String.Format(InvariantCulture, "{0}\config\l2connector.config", Application_Dir)
    Private _HostFile As String = String.Format(InvariantCulture, "{0}\drivers\etc\hosts", Environment.SystemDirectory)
    ''' <summary>
    ''' One thread slot is shared by client and updater runs. While it is alive, no second launch
    ''' starts and the form refuses to close.
    ''' </summary>
    Private _L2ClientThread As Thread
    ''' <summary>
    ''' Backing field only; read it through the L2ConnectorDataSet property, which loads it on first
    ''' access.
    ''' </summary>
    Private _L2ConnectorDataSet As L2ConnectorDataSet

#End Region

#Region " Main Procedure "

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

#End Region

#Region " Designer Generate Code "

    Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        AddHandler Timer1.Tick, AddressOf Timer1_Tick
        AddHandler LinkServerEdit.LinkClicked, AddressOf LinkServerEdit_LinkClicked
        AddHandler LinkServerDelete.LinkClicked, AddressOf LinkServerDelete_LinkClicked
    End Sub

#End Region

#Region " Show Main Windows Form "

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.WindowState = FormWindowState.Normal
        Display_Refresh()
    End Sub

    Private Sub Form1_Deactivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Display_Refresh()
    End Sub

#End Region

#Region " Form Close "

    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing is refused while the client's or the updater's thread runs. Settings are saved, and
        ' the tray icon is hidden, only when the form actually closes.
        If _L2ClientThread IsNot Nothing AndAlso _L2ClientThread.IsAlive Then
            e.Cancel = True
            Return
        End If

        Save_Config()
        NotifyIcon1.Visible = False
    End Sub

#End Region

#Region " Form Load "

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Setting_Initial()
    End Sub

    ''' <summary>
    ''' Binds the tree, which selects the default server, and starts the auto-connect countdown.
    ''' </summary>
    Private Sub Setting_Initial()
        Control_TreeViewServer_DataSource()
        Display_Refresh()

        ' The timer starts only after the tree is bound. Binding selects the default node, whose
        ' AfterSelect handler stops the timer, so reversing the order would cancel the countdown
        ' at once.
        If AppSettingRow.AutoConnect AndAlso TreeViewServer.SelectedNode IsNot Nothing Then
            Timer1.Interval = 1000
            Timer1.Start()
        End If
    End Sub

#End Region

#Region " Form Resize "

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the window at least 302 by 312 pixels.
        If Me.Height < 312 Then Me.Height = 312
        If Me.Width < 302 Then Me.Width = 302
    End Sub

#End Region

#Region " Child Form Closing "

    Private Sub ChildForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

#End Region

#Region " Exit Option Click "

    Private Sub Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#End Region

#Region " MenuItem Click "

    Private Sub MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Tray items carry the server name as their text. Selecting by name fires AfterSelect,
        ' which stops the countdown and makes that server the default before the connect.
        Dim mi As MenuItem = DirectCast(sender, MenuItem)
        SelectServer(mi.Text)
        Display_Refresh()
        ConnectToServer()
    End Sub

#End Region

#Region " NotifyIcon Click "

    Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        If e.Button = MouseButtons.Left Then Form_Restore()
    End Sub

#End Region

#Region " LinkLabel Action "

    Private Sub LinkConnect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkConnect.LinkClicked
        ConnectToServer()
    End Sub

    Private Sub LinkOption_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkOption.LinkClicked
        ' ShowDialog blocks until the dialog closes, so the save that follows writes whatever the
        ' dialog changed in the shared DataSet.
        LoadChildForm(New AppOption(L2ConnectorDataSet.AppSetting))
        Save_Config()
    End Sub

    Private Sub LinkServerAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkServerAdd.LinkClicked
        ' Adding passes the whole Server table, while editing passes the selected row. The tree is
        ' rebuilt afterwards so new or renamed entries appear.
        LoadChildForm(New EditServer(L2ConnectorDataSet.Server))
        Save_Config()
        Control_TreeViewServer_DataSource()
    End Sub

    Private Sub LinkServerEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        LoadChildForm(New EditServer(SelectedServerRow))
        Save_Config()
        Control_TreeViewServer_DataSource()
    End Sub

    Private Sub LinkServerDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' The delete link is enabled only while a node is selected. The removed row was the
        ' default, so the rebuilt tree selects nothing, and Display_Refresh then disables the
        ' server links.
        L2ConnectorDataSet.Server.Rows.Remove(SelectedServerRow)
        Save_Config()
        Control_TreeViewServer_DataSource()
        Display_Refresh()
        TextBoxNewsFeed.Clear()
    End Sub

    Private Sub LinkUpdateL2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdateL2.LinkClicked
        UpdateL2Client()
    End Sub

#End Region

#Region " TreeView Selected "

    Private Sub TreeViewServer_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewServer.AfterSelect
        ' Any selection, by the user or by a rebuild, cancels a running auto-connect countdown.
        Timer_Stop()
        SelectServer()
        Display_Refresh()
    End Sub

    Private Sub TreeViewServer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeViewServer.DoubleClick
        ConnectToServer()
    End Sub

#End Region

#Region " Server Selection "

    ''' <summary>
    ''' One tree node per Server row, and a tray menu item per favorite. The default server is
    ''' selected again.
    ''' </summary>
    Private Sub Control_TreeViewServer_DataSource()
        ' The tray menu is built from scratch on each call and replaces the previous one.
        Dim trayMenu As New ContextMenu()
        Dim defaultServerView As New DataView(L2ConnectorDataSet.Server)

        ' Clearing a selected node would select the next one, and make it the default.
        TreeViewServer.SelectedNode = Nothing
        TreeViewServer.Nodes.Clear()
        For Each serverRow As ServerRow In L2ConnectorDataSet.Server.Rows
            TreeViewServer.Nodes.Add(serverRow.Name).Tag = serverRow
            ' Only favorite servers get a tray entry, placed above the fixed Open and Exit items.
            If serverRow.IsFavorite Then trayMenu.MenuItems.Add(serverRow.Name, AddressOf MenuItem_Click)
        Next
        trayMenu.MenuItems.Add(GetText("MenuOpen"), AddressOf OpenApplication_Click)
        trayMenu.MenuItems.Add(GetText("MenuExit"), AddressOf Exit_Click)
        NotifyIcon1.ContextMenu = trayMenu

        ' The filter reads as "<IsDefault column> = True". SelectServer() keeps at most one
        ' default, so the first match is taken.
        defaultServerView.RowFilter = String.Format(InvariantCulture, "{0} = True", L2ConnectorDataSet.ServerColumn.IsDefaultColumn.ColumnName)
        If defaultServerView.Count > 0 Then SelectServer(defaultServerView.Item(0)(L2ConnectorDataSet.ServerColumn.NameColumn.ColumnName).ToString())
    End Sub

    ''' <summary>
    ''' Selects the tree node of the server with that name.
    ''' </summary>
    Private Sub SelectServer(ByVal name As String)
        ' Every node is checked, so with duplicate names the last match ends up selected. A name
        ' with no match leaves the selection unchanged.
        For Each node As TreeNode In TreeViewServer.Nodes
            If node.Text = name Then TreeViewServer.SelectedNode = node
        Next
    End Sub

    ''' <summary>
    ''' The selected server becomes the only default one, and its news feed is shown.
    ''' </summary>
    Private Sub SelectServer()
        Dim selectedRow As ServerRow = SelectedServerRow
        If selectedRow Is Nothing Then Return
        Dim news As New StringBuilder()

        For Each serverRow As ServerRow In L2ConnectorDataSet.Server.Rows
            ' Every row's flag is rewritten, so the selected row is the only default that the next
            ' rebuild will reselect.
            serverRow.IsDefault = serverRow Is selectedRow
        Next

        ' The feed is fetched on the UI thread on each selection. An empty URL leaves the builder
        ' empty, which clears the news box.
        If selectedRow.NewsFeedUrl.Length > 0 Then
            With [Global].GetRssFeed(selectedRow.NewsFeedUrl)
                If .Tables.Contains("item") Then
                    For Each item As DataRow In .Tables("item").Rows
                        ' Each feed item becomes its title line, its description line and a blank
                        ' line.
                        news.AppendFormat(InvariantCulture, "{0}{2}{1}{2}{2}", item("title"), item("description"), Environment.NewLine)
                    Next
                End If
            End With
        End If
        TextBoxNewsFeed.Text = news.ToString()
    End Sub

    Private ReadOnly Property SelectedServerRow() As ServerRow
        Get
            If TreeViewServer.SelectedNode Is Nothing Then Return Nothing
            ' The Tag holds the ServerRow attached when the tree was bound.
            Return DirectCast(TreeViewServer.SelectedNode.Tag, ServerRow)
        End Get
    End Property

#End Region

#Region " Display Refresh "

    ''' <summary>
    ''' The server links are enabled only while a server is selected, whose name and icon the
    ''' status bar shows.
    ''' </summary>
    Private Sub Display_Refresh()
        Dim serverRow As ServerRow = SelectedServerRow

        LinkConnect.Enabled = serverRow IsNot Nothing
        LinkServerEdit.Enabled = serverRow IsNot Nothing
        LinkServerDelete.Enabled = serverRow IsNot Nothing

        StatusBarMessage.Text = String.Empty
        StatusBarMessage.Icon = Nothing
        If serverRow Is Nothing Then Return
        StatusBarMessage.Text = serverRow.Name
        ' The icon is loaded from the path stored in the row. A missing file leaves the status bar
        ' without an icon.
        If File.Exists(serverRow.Icon) Then StatusBarMessage.Icon = New Icon(serverRow.Icon)
    End Sub

#End Region

#Region " Auto Connect "

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        _AutoConnectTicker -= 1
        StatusBarMessage.Text = String.Format(InvariantCulture, GetText("AutoConnectCountdown"), _AutoConnectTicker)
        ' ConnectToServer stops the timer first, so the ticks end once a connect is tried,
        ' whatever its result.
        If _AutoConnectTicker <= 0 Then ConnectToServer()
    End Sub

    Private Sub Timer_Stop()
        Timer1.Stop()
    End Sub

#End Region

#Region " Connect To Server "

    ''' <summary>
    ''' Points the login host names at the selected server and starts the L2 client.
    ''' </summary>
    Private Sub ConnectToServer()
        Timer_Stop()
        Dim serverRow As ServerRow = SelectedServerRow
        If serverRow Is Nothing Then Return

        ' Count is tested before AppSettingRow is read, because that property adds an empty
        ' settings row when the table is empty.
        If L2ConnectorDataSet.AppSetting.Count = 0 OrElse AppSettingRow.L2ExecutablePath.Length = 0 Then
            MsgBox(GetText("ErrorL2ExecutableNotspecified"), MsgBoxStyle.Exclamation, "L2 executable not specified")
            Return
        End If

        ' A client or updater that is still running makes this a silent no-op.
        If _L2ClientThread IsNot Nothing AndAlso _L2ClientThread.IsAlive Then Return

        Dim connectingForm As New Connecting()
        connectingForm.Show()
        ' The Finally block closes the progress form on every early Return below, as well as after
        ' a successful start.
        Try
            connectingForm.StatusMessage = String.Format(InvariantCulture, "Resolving {0}", serverRow.IpAddress)
            Dim ipAddresses As IPAddress() = [Global].ResolveHost(serverRow.IpAddress)
            ' No resolved address ends the attempt here without a message.
            If ipAddresses Is Nothing Then Return

            connectingForm.StatusMessage = String.Format(InvariantCulture, "Checking {0}", serverRow.Name)
            ' Reachability is tested on port 2106 of the resolved addresses before the hosts file
            ' is touched.
            If Not [Global].GetHostOnlineStatus(ipAddresses, 2106) Then
                MsgBox(GetText("ErrorServerOffline"), MsgBoxStyle.Exclamation, "Server offline")
                Return
            End If

            connectingForm.StatusMessage = "Updating hosts file"
            ' Only the first resolved address is written into the hosts file. If the write is
            ' refused, the client is not started.
            If Not UpdateHostFile(serverRow, ipAddresses(0)) Then Return

            connectingForm.StatusMessage = "Starting lineage2.exe"
            ' Run blocks until the client exits, so it runs off the UI thread to keep the form
            ' responsive.
            _L2ClientThread = New Thread(AddressOf Run_L2Client)
            _L2ClientThread.Start()

            If AppSettingRow.MinimizeOnConnect Then Me.WindowState = FormWindowState.Minimized
        Finally
            connectingForm.Close()
        End Try
    End Sub

#End Region

#Region " Open Application "

    Private Sub OpenApplication_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Form_Restore()
    End Sub

#End Region

#Region " Form_Restore "

    Private Sub Form_Restore()
        Me.WindowState = FormWindowState.Normal
        Display_Refresh()
    End Sub

#End Region

#Region " Get Text from Global Interface "

    ''' <summary>
    ''' Looks up the interface text by name and falls back to the name itself. For example,
    ''' GetText("MenuOpen") with no matching row returns "MenuOpen".
    ''' </summary>
    Private Function GetText(ByVal name As String) As String
        Dim connectorView As New DataView([Global].InterfaceTextDataSet.ConnectorText)
        With connectorView
            .RowFilter = String.Format(InvariantCulture, "{0} = '{1}'", [Global].InterfaceTextDataSet.ConnectorTextColumn.NameColumn.ColumnName, name)
            If .Count = 0 Then Return name
            Return .Item(0)([Global].InterfaceTextDataSet.ConnectorTextColumn.ValueColumn.ColumnName).ToString()
        End With
    End Function

#End Region

#Region " Load Child Form "

    ''' <summary>
    ''' Method to Load and Show dialog form.
    ''' </summary>
    ''' <param name="childForm"></param>
    Private Sub LoadChildForm(ByVal childForm As Form)
        ' The countdown is stopped first, so it cannot fire a connect while the modal dialog is
        ' open.
        Timer_Stop()
        AddHandler childForm.Closing, AddressOf ChildForm_Closing
        childForm.ShowDialog()
        ' A closed modal form is hidden, not disposed, so its handles are released here.
        childForm.Dispose()
    End Sub

#End Region

#Region " Execute Process "

    ''' <summary>
    ''' Method for executing process.
    ''' </summary>
    ''' <param name="fileName"></param>
    Private Sub Run(ByVal fileName As String)
        Try
            ' The calling thread waits through the whole process lifetime, which keeps
            ' _L2ClientThread alive until the program exits.
            With Process.Start(fileName)
                .WaitForInputIdle()
                .WaitForExit()
            End With
        Catch ex As Win32Exception
            ' A start failure, such as a bad path, is reported with the path on its own line. The
            ' thread then ends normally.
            MsgBox(String.Format(InvariantCulture, "{0}.{1}{2}", ex.Message, Environment.NewLine, fileName), MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

#End Region

#Region " Run L2 Client "

    ''' <summary>
    ''' Method for executing L2 Client.
    ''' </summary>
    Private Sub Run_L2Client()
        Thread.CurrentThread.Name = "L2 Client"
        Run(AppSettingRow.L2ExecutablePath)
    End Sub

    Private Sub Run_L2ClientUpdate()
        Thread.CurrentThread.Name = "L2 Client Update"
        Run(AppSettingRow.L2UpdaterPath)
    End Sub

#End Region

#Region " Write Data to Config xml file "

    ''' <summary>
    ''' Save current data setting into xml file.
    ''' </summary>
    Private Sub Save_Config()
        ' The config directory is created first, because WriteXml does not create missing folders.
        With New FileInfo(_ConfigFile)
            If Not Directory.Exists(.DirectoryName) Then
                Directory.CreateDirectory(.DirectoryName)
            End If
        End With
        ' Data is written without its schema. The property reads it back with XmlReadMode.Auto
        ' against the typed DataSet.
        L2ConnectorDataSet.WriteXml(_ConfigFile, XmlWriteMode.IgnoreSchema)
    End Sub

#End Region

#Region " Update Host File "

    ''' <summary>
    ''' Method to update local host file.
    ''' </summary>
    ''' <param name="serverRow"></param>
    ''' <param name="ipAddress"></param>
    ''' <returns>True if write success.</returns>
    Private Function UpdateHostFile(ByVal serverRow As ServerRow, ByVal ipAddress As IPAddress) As Boolean
        If Not File.Exists(_HostFile) Then
            MsgBox(GetText("ErrorHostFileNotFound"), MsgBoxStyle.Critical, "Host file not found")
            ' Nothing converted to Boolean is False, so ConnectToServer stops before starting the
            ' client.
            Return Nothing
        End If

        Dim reader As StreamReader = New StreamReader(_HostFile)
        Dim result As StringBuilder = New StringBuilder()
        Dim content As String
        ' These are format templates: {0} receives the IP address, followed by a tab and the host
        ' name.
        Dim auth As String = "{0}" & vbTab & "l2authd.lineage2.com"
        Dim testauth As String = "{0}" & vbTab & "l2testauthd.lineage2.com"
        Dim authFlag As Boolean = False
        Dim testauthFlag As Boolean = False

        With reader
            While .Peek >= 0
                content = .ReadLine()
                ' Lines starting with "#" are always copied unchanged. A non-comment line naming
                ' the auth host is replaced by "<ip><tab>host". For the server named "- Live
                ' Server -" the line is dropped instead, so the name resolves normally again. A
                ' line naming both hosts takes only this first branch.
                If Not Strings.Left(content, 1) = "#" AndAlso InStr(content, "l2authd.lineage2.com") > 0 Then
                    authFlag = True
                    If Not serverRow.Name = "- Live Server -" Then result.AppendFormat(InvariantCulture, auth & Environment.NewLine, ipAddress)
                ElseIf Not Strings.Left(content, 1) = "#" AndAlso InStr(content, "l2testauthd.lineage2.com") > 0 Then
                    testauthFlag = True
                    If Not serverRow.Name = "- Live Server -" Then result.AppendFormat(InvariantCulture, testauth & Environment.NewLine, ipAddress)
                Else
                    ' All other lines, including blank ones, are copied through with a newline
                    ' added.
                    result.AppendFormat(InvariantCulture, "{1}{0}", Environment.NewLine, content)
                End If
            End While
            .Close()
        End With
        reader = Nothing

        ' An entry that was absent is appended. A hosts file holding neither entry therefore gains
        ' both lines at its end, unless the live server is chosen.
        If Not authFlag AndAlso Not serverRow.Name = "- Live Server -" Then
            result.AppendFormat(InvariantCulture, auth & Environment.NewLine, ipAddress)
        End If

        If Not testauthFlag AndAlso Not serverRow.Name = "- Live Server -" Then
            result.AppendFormat(InvariantCulture, testauth & Environment.NewLine, ipAddress)
        End If

        ' The whole rebuilt text is written back to the hosts file in one call.
        [Global].WriteFile(_HostFile, result.ToString())

        Return True
    End Function

#End Region

#Region " Update L2 Client "

    ''' <summary>
    ''' Method to update L2 client full client. Execute updater.
    ''' </summary>
    Private Sub UpdateL2Client()
        Timer_Stop()

        If L2ConnectorDataSet.AppSetting.Count = 0 OrElse AppSettingRow.L2UpdaterPath.Length = 0 Then
            MsgBox(GetText("ErrorL2UpdaterNotspecified"), MsgBoxStyle.Exclamation, "L2 updater not specified")
            Return
        End If

        ' The same thread slot as the client is used, so the updater and the client never run at
        ' the same time from here.
        If _L2ClientThread Is Nothing OrElse Not _L2ClientThread.IsAlive Then
            Dim connectingForm As New Connecting()
            connectingForm.Show()
            connectingForm.StatusMessage = "Starting lineage2.exe to update L2 client"

            _L2ClientThread = New Thread(AddressOf Run_L2ClientUpdate)
            _L2ClientThread.Start()

            If AppSettingRow.MinimizeOnConnect Then Me.WindowState = FormWindowState.Minimized

            ' The progress form closes right after the thread starts, not when the updater
            ' finishes.
            connectingForm.Close()
        End If
    End Sub

#End Region

#Region " Access L2ConnectorDataSet "

    Private ReadOnly Property AppSettingRow() As L2ConnectorSchema.AppSettingRow
        Get
            ' An empty table gets a new default row, so Rows(0) below always exists. Callers test
            ' Count before reading this property when an empty table must be reported.
            If L2ConnectorDataSet.AppSetting.Count = 0 Then
                L2ConnectorDataSet.AppSetting.Rows.Add(L2ConnectorDataSet.AppSetting.NewAppSettingRow())
            End If
            Return DirectCast(L2ConnectorDataSet.AppSetting.Rows(0), L2ConnectorSchema.AppSettingRow)
        End Get
    End Property

    Private ReadOnly Property L2ConnectorDataSet() As L2ConnectorDataSet
        Get
            ' The DataSet is built once and reused. Without a config file it starts empty, and the
            ' first save creates the file.
            If _L2ConnectorDataSet Is Nothing Then
                _L2ConnectorDataSet = New L2ConnectorDataSet()
                If File.Exists(_ConfigFile) Then
                    _L2ConnectorDataSet.ReadXml(_ConfigFile, XmlReadMode.Auto)
                End If
            End If
            Return _L2ConnectorDataSet
        End Get
    End Property

#End Region

End Class
