Option Strict On
Option Explicit On 

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarMessage As System.Windows.Forms.StatusBarPanel
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LinkUpdateL2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkServerAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkServerEdit As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkServerDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkOption As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkConnect As System.Windows.Forms.LinkLabel
    Friend WithEvents TreeViewServer As System.Windows.Forms.TreeView
    Friend WithEvents GroupBoxServer As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNewsFeed As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxNewsFeed As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarMessage = New System.Windows.Forms.StatusBarPanel
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LinkUpdateL2 = New System.Windows.Forms.LinkLabel
        Me.LinkServerAdd = New System.Windows.Forms.LinkLabel
        Me.LinkServerEdit = New System.Windows.Forms.LinkLabel
        Me.LinkServerDelete = New System.Windows.Forms.LinkLabel
        Me.LinkOption = New System.Windows.Forms.LinkLabel
        Me.LinkConnect = New System.Windows.Forms.LinkLabel
        Me.TreeViewServer = New System.Windows.Forms.TreeView
        Me.GroupBoxServer = New System.Windows.Forms.GroupBox
        Me.TextBoxNewsFeed = New System.Windows.Forms.TextBox
        Me.GroupBoxNewsFeed = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.StatusBarMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxServer.SuspendLayout()
        Me.GroupBoxNewsFeed.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.AccessibleDescription = resources.GetString("StatusBar1.AccessibleDescription")
        Me.StatusBar1.AccessibleName = resources.GetString("StatusBar1.AccessibleName")
        Me.StatusBar1.Anchor = CType(resources.GetObject("StatusBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1.Dock = CType(resources.GetObject("StatusBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar1.Enabled = CType(resources.GetObject("StatusBar1.Enabled"), Boolean)
        Me.StatusBar1.Font = CType(resources.GetObject("StatusBar1.Font"), System.Drawing.Font)
        Me.StatusBar1.ImeMode = CType(resources.GetObject("StatusBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar1.Location = CType(resources.GetObject("StatusBar1.Location"), System.Drawing.Point)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarMessage})
        Me.StatusBar1.RightToLeft = CType(resources.GetObject("StatusBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = CType(resources.GetObject("StatusBar1.Size"), System.Drawing.Size)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = CType(resources.GetObject("StatusBar1.TabIndex"), Integer)
        Me.StatusBar1.Text = resources.GetString("StatusBar1.Text")
        Me.StatusBar1.Visible = CType(resources.GetObject("StatusBar1.Visible"), Boolean)
        '
        'StatusBarMessage
        '
        Me.StatusBarMessage.Alignment = CType(resources.GetObject("StatusBarMessage.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarMessage.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarMessage.Icon = CType(resources.GetObject("StatusBarMessage.Icon"), System.Drawing.Icon)
        Me.StatusBarMessage.MinWidth = CType(resources.GetObject("StatusBarMessage.MinWidth"), Integer)
        Me.StatusBarMessage.Text = resources.GetString("StatusBarMessage.Text")
        Me.StatusBarMessage.ToolTipText = resources.GetString("StatusBarMessage.ToolTipText")
        Me.StatusBarMessage.Width = CType(resources.GetObject("StatusBarMessage.Width"), Integer)
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = resources.GetString("NotifyIcon1.Text")
        Me.NotifyIcon1.Visible = CType(resources.GetObject("NotifyIcon1.Visible"), Boolean)
        '
        'Timer1
        '
        '
        'LinkUpdateL2
        '
        Me.LinkUpdateL2.AccessibleDescription = resources.GetString("LinkUpdateL2.AccessibleDescription")
        Me.LinkUpdateL2.AccessibleName = resources.GetString("LinkUpdateL2.AccessibleName")
        Me.LinkUpdateL2.Anchor = CType(resources.GetObject("LinkUpdateL2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkUpdateL2.AutoSize = CType(resources.GetObject("LinkUpdateL2.AutoSize"), Boolean)
        Me.LinkUpdateL2.BackColor = System.Drawing.Color.Transparent
        Me.LinkUpdateL2.Dock = CType(resources.GetObject("LinkUpdateL2.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkUpdateL2.Enabled = CType(resources.GetObject("LinkUpdateL2.Enabled"), Boolean)
        Me.LinkUpdateL2.Font = CType(resources.GetObject("LinkUpdateL2.Font"), System.Drawing.Font)
        Me.LinkUpdateL2.Image = CType(resources.GetObject("LinkUpdateL2.Image"), System.Drawing.Image)
        Me.LinkUpdateL2.ImageAlign = CType(resources.GetObject("LinkUpdateL2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkUpdateL2.ImageIndex = CType(resources.GetObject("LinkUpdateL2.ImageIndex"), Integer)
        Me.LinkUpdateL2.ImeMode = CType(resources.GetObject("LinkUpdateL2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkUpdateL2.LinkArea = CType(resources.GetObject("LinkUpdateL2.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkUpdateL2.Location = CType(resources.GetObject("LinkUpdateL2.Location"), System.Drawing.Point)
        Me.LinkUpdateL2.Name = "LinkUpdateL2"
        Me.LinkUpdateL2.RightToLeft = CType(resources.GetObject("LinkUpdateL2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkUpdateL2.Size = CType(resources.GetObject("LinkUpdateL2.Size"), System.Drawing.Size)
        Me.LinkUpdateL2.TabIndex = CType(resources.GetObject("LinkUpdateL2.TabIndex"), Integer)
        Me.LinkUpdateL2.TabStop = True
        Me.LinkUpdateL2.Text = resources.GetString("LinkUpdateL2.Text")
        Me.LinkUpdateL2.TextAlign = CType(resources.GetObject("LinkUpdateL2.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkUpdateL2.Visible = CType(resources.GetObject("LinkUpdateL2.Visible"), Boolean)
        '
        'LinkServerAdd
        '
        Me.LinkServerAdd.AccessibleDescription = resources.GetString("LinkServerAdd.AccessibleDescription")
        Me.LinkServerAdd.AccessibleName = resources.GetString("LinkServerAdd.AccessibleName")
        Me.LinkServerAdd.Anchor = CType(resources.GetObject("LinkServerAdd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkServerAdd.AutoSize = CType(resources.GetObject("LinkServerAdd.AutoSize"), Boolean)
        Me.LinkServerAdd.BackColor = System.Drawing.Color.Transparent
        Me.LinkServerAdd.Dock = CType(resources.GetObject("LinkServerAdd.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkServerAdd.Enabled = CType(resources.GetObject("LinkServerAdd.Enabled"), Boolean)
        Me.LinkServerAdd.Font = CType(resources.GetObject("LinkServerAdd.Font"), System.Drawing.Font)
        Me.LinkServerAdd.Image = CType(resources.GetObject("LinkServerAdd.Image"), System.Drawing.Image)
        Me.LinkServerAdd.ImageAlign = CType(resources.GetObject("LinkServerAdd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkServerAdd.ImageIndex = CType(resources.GetObject("LinkServerAdd.ImageIndex"), Integer)
        Me.LinkServerAdd.ImeMode = CType(resources.GetObject("LinkServerAdd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkServerAdd.LinkArea = CType(resources.GetObject("LinkServerAdd.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkServerAdd.Location = CType(resources.GetObject("LinkServerAdd.Location"), System.Drawing.Point)
        Me.LinkServerAdd.Name = "LinkServerAdd"
        Me.LinkServerAdd.RightToLeft = CType(resources.GetObject("LinkServerAdd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkServerAdd.Size = CType(resources.GetObject("LinkServerAdd.Size"), System.Drawing.Size)
        Me.LinkServerAdd.TabIndex = CType(resources.GetObject("LinkServerAdd.TabIndex"), Integer)
        Me.LinkServerAdd.TabStop = True
        Me.LinkServerAdd.Text = resources.GetString("LinkServerAdd.Text")
        Me.LinkServerAdd.TextAlign = CType(resources.GetObject("LinkServerAdd.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkServerAdd.Visible = CType(resources.GetObject("LinkServerAdd.Visible"), Boolean)
        '
        'LinkServerEdit
        '
        Me.LinkServerEdit.AccessibleDescription = resources.GetString("LinkServerEdit.AccessibleDescription")
        Me.LinkServerEdit.AccessibleName = resources.GetString("LinkServerEdit.AccessibleName")
        Me.LinkServerEdit.Anchor = CType(resources.GetObject("LinkServerEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkServerEdit.AutoSize = CType(resources.GetObject("LinkServerEdit.AutoSize"), Boolean)
        Me.LinkServerEdit.BackColor = System.Drawing.Color.Transparent
        Me.LinkServerEdit.Dock = CType(resources.GetObject("LinkServerEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkServerEdit.Enabled = CType(resources.GetObject("LinkServerEdit.Enabled"), Boolean)
        Me.LinkServerEdit.Font = CType(resources.GetObject("LinkServerEdit.Font"), System.Drawing.Font)
        Me.LinkServerEdit.Image = CType(resources.GetObject("LinkServerEdit.Image"), System.Drawing.Image)
        Me.LinkServerEdit.ImageAlign = CType(resources.GetObject("LinkServerEdit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkServerEdit.ImageIndex = CType(resources.GetObject("LinkServerEdit.ImageIndex"), Integer)
        Me.LinkServerEdit.ImeMode = CType(resources.GetObject("LinkServerEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkServerEdit.LinkArea = CType(resources.GetObject("LinkServerEdit.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkServerEdit.Location = CType(resources.GetObject("LinkServerEdit.Location"), System.Drawing.Point)
        Me.LinkServerEdit.Name = "LinkServerEdit"
        Me.LinkServerEdit.RightToLeft = CType(resources.GetObject("LinkServerEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkServerEdit.Size = CType(resources.GetObject("LinkServerEdit.Size"), System.Drawing.Size)
        Me.LinkServerEdit.TabIndex = CType(resources.GetObject("LinkServerEdit.TabIndex"), Integer)
        Me.LinkServerEdit.TabStop = True
        Me.LinkServerEdit.Text = resources.GetString("LinkServerEdit.Text")
        Me.LinkServerEdit.TextAlign = CType(resources.GetObject("LinkServerEdit.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkServerEdit.Visible = CType(resources.GetObject("LinkServerEdit.Visible"), Boolean)
        '
        'LinkServerDelete
        '
        Me.LinkServerDelete.AccessibleDescription = resources.GetString("LinkServerDelete.AccessibleDescription")
        Me.LinkServerDelete.AccessibleName = resources.GetString("LinkServerDelete.AccessibleName")
        Me.LinkServerDelete.Anchor = CType(resources.GetObject("LinkServerDelete.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkServerDelete.AutoSize = CType(resources.GetObject("LinkServerDelete.AutoSize"), Boolean)
        Me.LinkServerDelete.BackColor = System.Drawing.Color.Transparent
        Me.LinkServerDelete.Dock = CType(resources.GetObject("LinkServerDelete.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkServerDelete.Enabled = CType(resources.GetObject("LinkServerDelete.Enabled"), Boolean)
        Me.LinkServerDelete.Font = CType(resources.GetObject("LinkServerDelete.Font"), System.Drawing.Font)
        Me.LinkServerDelete.Image = CType(resources.GetObject("LinkServerDelete.Image"), System.Drawing.Image)
        Me.LinkServerDelete.ImageAlign = CType(resources.GetObject("LinkServerDelete.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkServerDelete.ImageIndex = CType(resources.GetObject("LinkServerDelete.ImageIndex"), Integer)
        Me.LinkServerDelete.ImeMode = CType(resources.GetObject("LinkServerDelete.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkServerDelete.LinkArea = CType(resources.GetObject("LinkServerDelete.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkServerDelete.Location = CType(resources.GetObject("LinkServerDelete.Location"), System.Drawing.Point)
        Me.LinkServerDelete.Name = "LinkServerDelete"
        Me.LinkServerDelete.RightToLeft = CType(resources.GetObject("LinkServerDelete.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkServerDelete.Size = CType(resources.GetObject("LinkServerDelete.Size"), System.Drawing.Size)
        Me.LinkServerDelete.TabIndex = CType(resources.GetObject("LinkServerDelete.TabIndex"), Integer)
        Me.LinkServerDelete.TabStop = True
        Me.LinkServerDelete.Text = resources.GetString("LinkServerDelete.Text")
        Me.LinkServerDelete.TextAlign = CType(resources.GetObject("LinkServerDelete.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkServerDelete.Visible = CType(resources.GetObject("LinkServerDelete.Visible"), Boolean)
        '
        'LinkOption
        '
        Me.LinkOption.AccessibleDescription = resources.GetString("LinkOption.AccessibleDescription")
        Me.LinkOption.AccessibleName = resources.GetString("LinkOption.AccessibleName")
        Me.LinkOption.Anchor = CType(resources.GetObject("LinkOption.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkOption.AutoSize = CType(resources.GetObject("LinkOption.AutoSize"), Boolean)
        Me.LinkOption.BackColor = System.Drawing.Color.Transparent
        Me.LinkOption.Dock = CType(resources.GetObject("LinkOption.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkOption.Enabled = CType(resources.GetObject("LinkOption.Enabled"), Boolean)
        Me.LinkOption.Font = CType(resources.GetObject("LinkOption.Font"), System.Drawing.Font)
        Me.LinkOption.Image = CType(resources.GetObject("LinkOption.Image"), System.Drawing.Image)
        Me.LinkOption.ImageAlign = CType(resources.GetObject("LinkOption.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkOption.ImageIndex = CType(resources.GetObject("LinkOption.ImageIndex"), Integer)
        Me.LinkOption.ImeMode = CType(resources.GetObject("LinkOption.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkOption.LinkArea = CType(resources.GetObject("LinkOption.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkOption.Location = CType(resources.GetObject("LinkOption.Location"), System.Drawing.Point)
        Me.LinkOption.Name = "LinkOption"
        Me.LinkOption.RightToLeft = CType(resources.GetObject("LinkOption.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkOption.Size = CType(resources.GetObject("LinkOption.Size"), System.Drawing.Size)
        Me.LinkOption.TabIndex = CType(resources.GetObject("LinkOption.TabIndex"), Integer)
        Me.LinkOption.TabStop = True
        Me.LinkOption.Text = resources.GetString("LinkOption.Text")
        Me.LinkOption.TextAlign = CType(resources.GetObject("LinkOption.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkOption.Visible = CType(resources.GetObject("LinkOption.Visible"), Boolean)
        '
        'LinkConnect
        '
        Me.LinkConnect.AccessibleDescription = resources.GetString("LinkConnect.AccessibleDescription")
        Me.LinkConnect.AccessibleName = resources.GetString("LinkConnect.AccessibleName")
        Me.LinkConnect.Anchor = CType(resources.GetObject("LinkConnect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkConnect.AutoSize = CType(resources.GetObject("LinkConnect.AutoSize"), Boolean)
        Me.LinkConnect.BackColor = System.Drawing.Color.Transparent
        Me.LinkConnect.Dock = CType(resources.GetObject("LinkConnect.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkConnect.Enabled = CType(resources.GetObject("LinkConnect.Enabled"), Boolean)
        Me.LinkConnect.Font = CType(resources.GetObject("LinkConnect.Font"), System.Drawing.Font)
        Me.LinkConnect.Image = CType(resources.GetObject("LinkConnect.Image"), System.Drawing.Image)
        Me.LinkConnect.ImageAlign = CType(resources.GetObject("LinkConnect.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkConnect.ImageIndex = CType(resources.GetObject("LinkConnect.ImageIndex"), Integer)
        Me.LinkConnect.ImeMode = CType(resources.GetObject("LinkConnect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkConnect.LinkArea = CType(resources.GetObject("LinkConnect.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkConnect.Location = CType(resources.GetObject("LinkConnect.Location"), System.Drawing.Point)
        Me.LinkConnect.Name = "LinkConnect"
        Me.LinkConnect.RightToLeft = CType(resources.GetObject("LinkConnect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkConnect.Size = CType(resources.GetObject("LinkConnect.Size"), System.Drawing.Size)
        Me.LinkConnect.TabIndex = CType(resources.GetObject("LinkConnect.TabIndex"), Integer)
        Me.LinkConnect.TabStop = True
        Me.LinkConnect.Text = resources.GetString("LinkConnect.Text")
        Me.LinkConnect.TextAlign = CType(resources.GetObject("LinkConnect.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkConnect.Visible = CType(resources.GetObject("LinkConnect.Visible"), Boolean)
        '
        'TreeViewServer
        '
        Me.TreeViewServer.AccessibleDescription = resources.GetString("TreeViewServer.AccessibleDescription")
        Me.TreeViewServer.AccessibleName = resources.GetString("TreeViewServer.AccessibleName")
        Me.TreeViewServer.Anchor = CType(resources.GetObject("TreeViewServer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TreeViewServer.BackgroundImage = CType(resources.GetObject("TreeViewServer.BackgroundImage"), System.Drawing.Image)
        Me.TreeViewServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewServer.Dock = CType(resources.GetObject("TreeViewServer.Dock"), System.Windows.Forms.DockStyle)
        Me.TreeViewServer.Enabled = CType(resources.GetObject("TreeViewServer.Enabled"), Boolean)
        Me.TreeViewServer.Font = CType(resources.GetObject("TreeViewServer.Font"), System.Drawing.Font)
        Me.TreeViewServer.FullRowSelect = True
        Me.TreeViewServer.ImageIndex = CType(resources.GetObject("TreeViewServer.ImageIndex"), Integer)
        Me.TreeViewServer.ImeMode = CType(resources.GetObject("TreeViewServer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TreeViewServer.Indent = CType(resources.GetObject("TreeViewServer.Indent"), Integer)
        Me.TreeViewServer.ItemHeight = CType(resources.GetObject("TreeViewServer.ItemHeight"), Integer)
        Me.TreeViewServer.Location = CType(resources.GetObject("TreeViewServer.Location"), System.Drawing.Point)
        Me.TreeViewServer.Name = "TreeViewServer"
        Me.TreeViewServer.RightToLeft = CType(resources.GetObject("TreeViewServer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TreeViewServer.SelectedImageIndex = CType(resources.GetObject("TreeViewServer.SelectedImageIndex"), Integer)
        Me.TreeViewServer.Size = CType(resources.GetObject("TreeViewServer.Size"), System.Drawing.Size)
        Me.TreeViewServer.TabIndex = CType(resources.GetObject("TreeViewServer.TabIndex"), Integer)
        Me.TreeViewServer.Text = resources.GetString("TreeViewServer.Text")
        Me.TreeViewServer.Visible = CType(resources.GetObject("TreeViewServer.Visible"), Boolean)
        '
        'GroupBoxServer
        '
        Me.GroupBoxServer.AccessibleDescription = resources.GetString("GroupBoxServer.AccessibleDescription")
        Me.GroupBoxServer.AccessibleName = resources.GetString("GroupBoxServer.AccessibleName")
        Me.GroupBoxServer.Anchor = CType(resources.GetObject("GroupBoxServer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxServer.BackgroundImage = CType(resources.GetObject("GroupBoxServer.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxServer.Controls.Add(Me.LinkServerDelete)
        Me.GroupBoxServer.Controls.Add(Me.LinkServerEdit)
        Me.GroupBoxServer.Controls.Add(Me.LinkServerAdd)
        Me.GroupBoxServer.Dock = CType(resources.GetObject("GroupBoxServer.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxServer.Enabled = CType(resources.GetObject("GroupBoxServer.Enabled"), Boolean)
        Me.GroupBoxServer.Font = CType(resources.GetObject("GroupBoxServer.Font"), System.Drawing.Font)
        Me.GroupBoxServer.ImeMode = CType(resources.GetObject("GroupBoxServer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxServer.Location = CType(resources.GetObject("GroupBoxServer.Location"), System.Drawing.Point)
        Me.GroupBoxServer.Name = "GroupBoxServer"
        Me.GroupBoxServer.RightToLeft = CType(resources.GetObject("GroupBoxServer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxServer.Size = CType(resources.GetObject("GroupBoxServer.Size"), System.Drawing.Size)
        Me.GroupBoxServer.TabIndex = CType(resources.GetObject("GroupBoxServer.TabIndex"), Integer)
        Me.GroupBoxServer.TabStop = False
        Me.GroupBoxServer.Text = resources.GetString("GroupBoxServer.Text")
        Me.GroupBoxServer.Visible = CType(resources.GetObject("GroupBoxServer.Visible"), Boolean)
        '
        'TextBoxNewsFeed
        '
        Me.TextBoxNewsFeed.AccessibleDescription = resources.GetString("TextBoxNewsFeed.AccessibleDescription")
        Me.TextBoxNewsFeed.AccessibleName = resources.GetString("TextBoxNewsFeed.AccessibleName")
        Me.TextBoxNewsFeed.Anchor = CType(resources.GetObject("TextBoxNewsFeed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNewsFeed.AutoSize = CType(resources.GetObject("TextBoxNewsFeed.AutoSize"), Boolean)
        Me.TextBoxNewsFeed.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxNewsFeed.BackgroundImage = CType(resources.GetObject("TextBoxNewsFeed.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxNewsFeed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNewsFeed.Dock = CType(resources.GetObject("TextBoxNewsFeed.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxNewsFeed.Enabled = CType(resources.GetObject("TextBoxNewsFeed.Enabled"), Boolean)
        Me.TextBoxNewsFeed.Font = CType(resources.GetObject("TextBoxNewsFeed.Font"), System.Drawing.Font)
        Me.TextBoxNewsFeed.ImeMode = CType(resources.GetObject("TextBoxNewsFeed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxNewsFeed.Location = CType(resources.GetObject("TextBoxNewsFeed.Location"), System.Drawing.Point)
        Me.TextBoxNewsFeed.MaxLength = CType(resources.GetObject("TextBoxNewsFeed.MaxLength"), Integer)
        Me.TextBoxNewsFeed.Multiline = CType(resources.GetObject("TextBoxNewsFeed.Multiline"), Boolean)
        Me.TextBoxNewsFeed.Name = "TextBoxNewsFeed"
        Me.TextBoxNewsFeed.PasswordChar = CType(resources.GetObject("TextBoxNewsFeed.PasswordChar"), Char)
        Me.TextBoxNewsFeed.ReadOnly = True
        Me.TextBoxNewsFeed.RightToLeft = CType(resources.GetObject("TextBoxNewsFeed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxNewsFeed.ScrollBars = CType(resources.GetObject("TextBoxNewsFeed.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxNewsFeed.Size = CType(resources.GetObject("TextBoxNewsFeed.Size"), System.Drawing.Size)
        Me.TextBoxNewsFeed.TabIndex = CType(resources.GetObject("TextBoxNewsFeed.TabIndex"), Integer)
        Me.TextBoxNewsFeed.Text = resources.GetString("TextBoxNewsFeed.Text")
        Me.TextBoxNewsFeed.TextAlign = CType(resources.GetObject("TextBoxNewsFeed.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxNewsFeed.Visible = CType(resources.GetObject("TextBoxNewsFeed.Visible"), Boolean)
        Me.TextBoxNewsFeed.WordWrap = CType(resources.GetObject("TextBoxNewsFeed.WordWrap"), Boolean)
        '
        'GroupBoxNewsFeed
        '
        Me.GroupBoxNewsFeed.AccessibleDescription = resources.GetString("GroupBoxNewsFeed.AccessibleDescription")
        Me.GroupBoxNewsFeed.AccessibleName = resources.GetString("GroupBoxNewsFeed.AccessibleName")
        Me.GroupBoxNewsFeed.Anchor = CType(resources.GetObject("GroupBoxNewsFeed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxNewsFeed.BackgroundImage = CType(resources.GetObject("GroupBoxNewsFeed.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxNewsFeed.Controls.Add(Me.TextBoxNewsFeed)
        Me.GroupBoxNewsFeed.Dock = CType(resources.GetObject("GroupBoxNewsFeed.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxNewsFeed.Enabled = CType(resources.GetObject("GroupBoxNewsFeed.Enabled"), Boolean)
        Me.GroupBoxNewsFeed.Font = CType(resources.GetObject("GroupBoxNewsFeed.Font"), System.Drawing.Font)
        Me.GroupBoxNewsFeed.ImeMode = CType(resources.GetObject("GroupBoxNewsFeed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxNewsFeed.Location = CType(resources.GetObject("GroupBoxNewsFeed.Location"), System.Drawing.Point)
        Me.GroupBoxNewsFeed.Name = "GroupBoxNewsFeed"
        Me.GroupBoxNewsFeed.RightToLeft = CType(resources.GetObject("GroupBoxNewsFeed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxNewsFeed.Size = CType(resources.GetObject("GroupBoxNewsFeed.Size"), System.Drawing.Size)
        Me.GroupBoxNewsFeed.TabIndex = CType(resources.GetObject("GroupBoxNewsFeed.TabIndex"), Integer)
        Me.GroupBoxNewsFeed.TabStop = False
        Me.GroupBoxNewsFeed.Text = resources.GetString("GroupBoxNewsFeed.Text")
        Me.GroupBoxNewsFeed.Visible = CType(resources.GetObject("GroupBoxNewsFeed.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Form1
        '
        Me.AcceptButton = Me.LinkConnect
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBoxNewsFeed)
        Me.Controls.Add(Me.GroupBoxServer)
        Me.Controls.Add(Me.TreeViewServer)
        Me.Controls.Add(Me.LinkOption)
        Me.Controls.Add(Me.LinkUpdateL2)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.LinkConnect)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Form1"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.StatusBarMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxServer.ResumeLayout(False)
        Me.GroupBoxNewsFeed.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
