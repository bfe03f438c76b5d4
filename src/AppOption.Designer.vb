Partial Class AppOption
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxL2ExecutablePath As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxMinimizeOnConnect As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoConnect As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxL2UpdaterPath As System.Windows.Forms.TextBox
    Friend WithEvents LabelL2Executable As System.Windows.Forms.Label
    Friend WithEvents LabelL2Updater As System.Windows.Forms.Label
    Friend WithEvents LinkSave As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkL2UpdaterPathBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkL2ExecutablePathBrowse As System.Windows.Forms.LinkLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxL2ExecutablePath = New System.Windows.Forms.TextBox()
        Me.LabelL2Executable = New System.Windows.Forms.Label()
        Me.CheckBoxMinimizeOnConnect = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoConnect = New System.Windows.Forms.CheckBox()
        Me.TextBoxL2UpdaterPath = New System.Windows.Forms.TextBox()
        Me.LabelL2Updater = New System.Windows.Forms.Label()
        Me.LinkSave = New System.Windows.Forms.LinkLabel()
        Me.LinkL2UpdaterPathBrowse = New System.Windows.Forms.LinkLabel()
        Me.LinkL2ExecutablePathBrowse = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'TextBoxL2ExecutablePath
        '
        Me.TextBoxL2ExecutablePath.Location = New System.Drawing.Point(96, 8)
        Me.TextBoxL2ExecutablePath.Name = "TextBoxL2ExecutablePath"
        Me.TextBoxL2ExecutablePath.ReadOnly = True
        Me.TextBoxL2ExecutablePath.Size = New System.Drawing.Size(248, 20)
        Me.TextBoxL2ExecutablePath.TabIndex = 5
        Me.TextBoxL2ExecutablePath.TabStop = False
        Me.TextBoxL2ExecutablePath.Text = ""
        '
        'LabelL2Executable
        '
        Me.LabelL2Executable.BackColor = System.Drawing.Color.Transparent
        Me.LabelL2Executable.Location = New System.Drawing.Point(8, 8)
        Me.LabelL2Executable.Name = "LabelL2Executable"
        Me.LabelL2Executable.TabIndex = 6
        Me.LabelL2Executable.Text = "L2 Executable:"
        Me.LabelL2Executable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxMinimizeOnConnect
        '
        Me.CheckBoxMinimizeOnConnect.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMinimizeOnConnect.Location = New System.Drawing.Point(8, 56)
        Me.CheckBoxMinimizeOnConnect.Name = "CheckBoxMinimizeOnConnect"
        Me.CheckBoxMinimizeOnConnect.Size = New System.Drawing.Size(160, 24)
        Me.CheckBoxMinimizeOnConnect.TabIndex = 2
        Me.CheckBoxMinimizeOnConnect.Text = "&Minimize on connect"
        '
        'CheckBoxAutoConnect
        '
        Me.CheckBoxAutoConnect.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAutoConnect.Location = New System.Drawing.Point(8, 72)
        Me.CheckBoxAutoConnect.Name = "CheckBoxAutoConnect"
        Me.CheckBoxAutoConnect.Size = New System.Drawing.Size(160, 24)
        Me.CheckBoxAutoConnect.TabIndex = 3
        Me.CheckBoxAutoConnect.Text = "&Auto connect on startup"
        '
        'TextBoxL2UpdaterPath
        '
        Me.TextBoxL2UpdaterPath.Location = New System.Drawing.Point(96, 32)
        Me.TextBoxL2UpdaterPath.Name = "TextBoxL2UpdaterPath"
        Me.TextBoxL2UpdaterPath.ReadOnly = True
        Me.TextBoxL2UpdaterPath.Size = New System.Drawing.Size(248, 20)
        Me.TextBoxL2UpdaterPath.TabIndex = 10
        Me.TextBoxL2UpdaterPath.TabStop = False
        Me.TextBoxL2UpdaterPath.Text = ""
        '
        'LabelL2Updater
        '
        Me.LabelL2Updater.BackColor = System.Drawing.Color.Transparent
        Me.LabelL2Updater.Location = New System.Drawing.Point(8, 32)
        Me.LabelL2Updater.Name = "LabelL2Updater"
        Me.LabelL2Updater.TabIndex = 11
        Me.LabelL2Updater.Text = "L2 Updater:"
        Me.LabelL2Updater.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkSave
        '
        Me.LinkSave.BackColor = System.Drawing.Color.Transparent
        Me.LinkSave.Location = New System.Drawing.Point(360, 72)
        Me.LinkSave.Name = "LinkSave"
        Me.LinkSave.Size = New System.Drawing.Size(32, 23)
        Me.LinkSave.TabIndex = 12
        Me.LinkSave.TabStop = True
        Me.LinkSave.Text = "Save"
        Me.LinkSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkL2UpdaterPathBrowse
        '
        Me.LinkL2UpdaterPathBrowse.BackColor = System.Drawing.Color.Transparent
        Me.LinkL2UpdaterPathBrowse.Location = New System.Drawing.Point(352, 32)
        Me.LinkL2UpdaterPathBrowse.Name = "LinkL2UpdaterPathBrowse"
        Me.LinkL2UpdaterPathBrowse.Size = New System.Drawing.Size(48, 23)
        Me.LinkL2UpdaterPathBrowse.TabIndex = 13
        Me.LinkL2UpdaterPathBrowse.TabStop = True
        Me.LinkL2UpdaterPathBrowse.Text = "Browse"
        Me.LinkL2UpdaterPathBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkL2ExecutablePathBrowse
        '
        Me.LinkL2ExecutablePathBrowse.BackColor = System.Drawing.Color.Transparent
        Me.LinkL2ExecutablePathBrowse.Location = New System.Drawing.Point(352, 8)
        Me.LinkL2ExecutablePathBrowse.Name = "LinkL2ExecutablePathBrowse"
        Me.LinkL2ExecutablePathBrowse.Size = New System.Drawing.Size(48, 23)
        Me.LinkL2ExecutablePathBrowse.TabIndex = 14
        Me.LinkL2ExecutablePathBrowse.TabStop = True
        Me.LinkL2ExecutablePathBrowse.Text = "Browse"
        Me.LinkL2ExecutablePathBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AppOption
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(394, 96)
        Me.Controls.Add(Me.LinkL2ExecutablePathBrowse)
        Me.Controls.Add(Me.LinkL2UpdaterPathBrowse)
        Me.Controls.Add(Me.LinkSave)
        Me.Controls.Add(Me.TextBoxL2UpdaterPath)
        Me.Controls.Add(Me.LabelL2Updater)
        Me.Controls.Add(Me.CheckBoxAutoConnect)
        Me.Controls.Add(Me.CheckBoxMinimizeOnConnect)
        Me.Controls.Add(Me.TextBoxL2ExecutablePath)
        Me.Controls.Add(Me.LabelL2Executable)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AppOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Option"
        Me.ResumeLayout(False)

    End Sub

End Class
