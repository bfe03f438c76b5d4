Partial Class EditServer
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

    Friend WithEvents TextBoxServerName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIpAddress As System.Windows.Forms.TextBox
    Friend WithEvents LabelServerName As System.Windows.Forms.Label
    Friend WithEvents LabelIPAddress As System.Windows.Forms.Label
    Friend WithEvents LinkSave As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkIconBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelIcon As System.Windows.Forms.Label
    Friend WithEvents TextBoxIconPath As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFavorite As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxNewsFeedUrl As System.Windows.Forms.TextBox
    Friend WithEvents LabelNewsFeedUrl As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxServerName = New System.Windows.Forms.TextBox
        Me.LabelServerName = New System.Windows.Forms.Label
        Me.TextBoxIpAddress = New System.Windows.Forms.TextBox
        Me.LabelIPAddress = New System.Windows.Forms.Label
        Me.LinkSave = New System.Windows.Forms.LinkLabel
        Me.LinkIconBrowse = New System.Windows.Forms.LinkLabel
        Me.TextBoxIconPath = New System.Windows.Forms.TextBox
        Me.LabelIcon = New System.Windows.Forms.Label
        Me.CheckBoxFavorite = New System.Windows.Forms.CheckBox
        Me.TextBoxNewsFeedUrl = New System.Windows.Forms.TextBox
        Me.LabelNewsFeedUrl = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TextBoxServerName
        '
        Me.TextBoxServerName.Location = New System.Drawing.Point(96, 8)
        Me.TextBoxServerName.MaxLength = 200
        Me.TextBoxServerName.Name = "TextBoxServerName"
        Me.TextBoxServerName.Size = New System.Drawing.Size(272, 20)
        Me.TextBoxServerName.TabIndex = 0
        Me.TextBoxServerName.Text = ""
        '
        'LabelServerName
        '
        Me.LabelServerName.BackColor = System.Drawing.Color.Transparent
        Me.LabelServerName.Location = New System.Drawing.Point(8, 8)
        Me.LabelServerName.Name = "LabelServerName"
        Me.LabelServerName.TabIndex = 1
        Me.LabelServerName.Text = "Server Name:"
        Me.LabelServerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxIpAddress
        '
        Me.TextBoxIpAddress.Location = New System.Drawing.Point(96, 32)
        Me.TextBoxIpAddress.MaxLength = 200
        Me.TextBoxIpAddress.Name = "TextBoxIpAddress"
        Me.TextBoxIpAddress.Size = New System.Drawing.Size(272, 20)
        Me.TextBoxIpAddress.TabIndex = 1
        Me.TextBoxIpAddress.Text = ""
        '
        'LabelIPAddress
        '
        Me.LabelIPAddress.BackColor = System.Drawing.Color.Transparent
        Me.LabelIPAddress.Location = New System.Drawing.Point(8, 32)
        Me.LabelIPAddress.Name = "LabelIPAddress"
        Me.LabelIPAddress.Size = New System.Drawing.Size(80, 40)
        Me.LabelIPAddress.TabIndex = 3
        Me.LabelIPAddress.Text = "IP Address or Host Name:"
        '
        'LinkSave
        '
        Me.LinkSave.BackColor = System.Drawing.Color.Transparent
        Me.LinkSave.Location = New System.Drawing.Point(336, 112)
        Me.LinkSave.Name = "LinkSave"
        Me.LinkSave.Size = New System.Drawing.Size(32, 23)
        Me.LinkSave.TabIndex = 6
        Me.LinkSave.TabStop = True
        Me.LinkSave.Text = "Save"
        Me.LinkSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkIconBrowse
        '
        Me.LinkIconBrowse.BackColor = System.Drawing.Color.Transparent
        Me.LinkIconBrowse.Location = New System.Drawing.Point(328, 61)
        Me.LinkIconBrowse.Name = "LinkIconBrowse"
        Me.LinkIconBrowse.Size = New System.Drawing.Size(48, 23)
        Me.LinkIconBrowse.TabIndex = 3
        Me.LinkIconBrowse.TabStop = True
        Me.LinkIconBrowse.Text = "Browse"
        Me.LinkIconBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxIconPath
        '
        Me.TextBoxIconPath.Location = New System.Drawing.Point(96, 61)
        Me.TextBoxIconPath.Name = "TextBoxIconPath"
        Me.TextBoxIconPath.ReadOnly = True
        Me.TextBoxIconPath.Size = New System.Drawing.Size(232, 20)
        Me.TextBoxIconPath.TabIndex = 2
        Me.TextBoxIconPath.TabStop = False
        Me.TextBoxIconPath.Text = ""
        '
        'LabelIcon
        '
        Me.LabelIcon.BackColor = System.Drawing.Color.Transparent
        Me.LabelIcon.Location = New System.Drawing.Point(8, 61)
        Me.LabelIcon.Name = "LabelIcon"
        Me.LabelIcon.TabIndex = 15
        Me.LabelIcon.Text = "Icon:"
        Me.LabelIcon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxFavorite
        '
        Me.CheckBoxFavorite.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFavorite.Location = New System.Drawing.Point(96, 112)
        Me.CheckBoxFavorite.Name = "CheckBoxFavorite"
        Me.CheckBoxFavorite.Size = New System.Drawing.Size(160, 24)
        Me.CheckBoxFavorite.TabIndex = 5
        Me.CheckBoxFavorite.Text = "&Favorite"
        '
        'TextBoxNewsFeedUrl
        '
        Me.TextBoxNewsFeedUrl.Location = New System.Drawing.Point(96, 88)
        Me.TextBoxNewsFeedUrl.MaxLength = 200
        Me.TextBoxNewsFeedUrl.Name = "TextBoxNewsFeedUrl"
        Me.TextBoxNewsFeedUrl.Size = New System.Drawing.Size(272, 20)
        Me.TextBoxNewsFeedUrl.TabIndex = 4
        Me.TextBoxNewsFeedUrl.Text = ""
        '
        'LabelNewsFeedUrl
        '
        Me.LabelNewsFeedUrl.BackColor = System.Drawing.Color.Transparent
        Me.LabelNewsFeedUrl.Location = New System.Drawing.Point(8, 88)
        Me.LabelNewsFeedUrl.Name = "LabelNewsFeedUrl"
        Me.LabelNewsFeedUrl.TabIndex = 19
        Me.LabelNewsFeedUrl.Text = "News Feed Url:"
        Me.LabelNewsFeedUrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditServer
        '
        Me.AcceptButton = Me.LinkSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 136)
        Me.Controls.Add(Me.TextBoxNewsFeedUrl)
        Me.Controls.Add(Me.LabelNewsFeedUrl)
        Me.Controls.Add(Me.CheckBoxFavorite)
        Me.Controls.Add(Me.LinkIconBrowse)
        Me.Controls.Add(Me.TextBoxIconPath)
        Me.Controls.Add(Me.LabelIcon)
        Me.Controls.Add(Me.LinkSave)
        Me.Controls.Add(Me.TextBoxIpAddress)
        Me.Controls.Add(Me.TextBoxServerName)
        Me.Controls.Add(Me.LabelIPAddress)
        Me.Controls.Add(Me.LabelServerName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EditServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Server"
        Me.ResumeLayout(False)

    End Sub

End Class
