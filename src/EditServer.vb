' A dialog that either adds a new server row to a server table or edits an existing server row in
' place. The public constructor used decides the mode, because each one sets only one of the two
' fields. On load, Setting_Initial sets the title and fills the boxes. The text-change handlers
' keep Save enabled only while the name and address are filled. Save copies the boxes into the row
' and closes the form.
Imports L2ConnectionManager.DataMapping.L2Connector.Schema

Public Class EditServer
    Inherits System.Windows.Forms.Form

    'Private Variables
    Private _ServerDataTable As L2ConnectorSchema.ServerDataTable
    ''' <summary>
    ''' Set only by the row constructor; whether it is Nothing selects add or edit mode everywhere
    ''' below.
    ''' </summary>
    Private _ServerRow As L2ConnectorSchema.ServerRow

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Private, so callers must use a public constructor, which sets exactly one of the two fields.
    ''' </summary>
    Private Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler LinkSave.LinkClicked, AddressOf LinkSave_LinkClicked
        AddHandler LinkIconBrowse.LinkClicked, AddressOf LinkIconBrowse_LinkClicked
    End Sub

    Public Sub New(ByRef serverDataTable As L2ConnectorSchema.ServerDataTable)
        Me.New()

        Me._ServerDataTable = serverDataTable
    End Sub

    ''' <summary>
    ''' Saving writes straight into this row, and nothing is added to a table.
    ''' </summary>
    Public Sub New(ByRef serverRow As L2ConnectorSchema.ServerRow)
        Me.New()

        Me._ServerRow = serverRow
    End Sub

#End Region

#Region " Event Handlers "

    Private Sub EditServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setup initial values
        '=========================================================================================
        Me.Setting_Initial()
        '=========================================================================================

    End Sub
#End Region

#Region " Display Update "

    Private Sub TextBoxIpAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxIpAddress.TextChanged
        Me.Display_Refresh()
    End Sub

    Private Sub TextBoxServerName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxServerName.TextChanged
        Me.Display_Refresh()
    End Sub

    ''' <summary>
    ''' Save is enabled only while both the name and the address are filled.
    ''' </summary>
    Private Sub Display_Refresh()
        ' For example, name "A" with an empty address gives False, so Save stays disabled.
        Me.LinkSave.Enabled = Me.TextBoxServerName.Text.Length > 0 AndAlso Me.TextBoxIpAddress.Text.Length > 0
    End Sub

    ''' <summary>
    ''' Editing fills the boxes from the row; adding leaves them empty.
    ''' </summary>
    Private Sub Setting_Initial()
        If Me._ServerRow Is Nothing Then
            Me.Text = GetText("TitleAdd")
        Else
            Me.Text = GetText("TitleEdit")
            Me.TextBoxServerName.Text = Me._ServerRow.Name
            Me.TextBoxIpAddress.Text = Me._ServerRow.IpAddress
            Me.TextBoxIconPath.Text = Me._ServerRow.Icon
            Me.TextBoxNewsFeedUrl.Text = Me._ServerRow.NewsFeedUrl
            Me.CheckBoxFavorite.Checked = Me._ServerRow.IsFavorite
        End If

        ' In add mode no box is set above, so no TextChanged event runs; this call sets the
        ' starting Save state.
        Me.Display_Refresh()
    End Sub

#End Region

#Region " Link Action "

    Private Sub LinkSave_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim serverRow As L2ConnectorSchema.ServerRow = Me._ServerRow
        If serverRow Is Nothing Then serverRow = Me._ServerDataTable.NewServerRow()

        serverRow.Name = Me.TextBoxServerName.Text
        serverRow.IpAddress = Me.TextBoxIpAddress.Text
        serverRow.Icon = Me.TextBoxIconPath.Text
        serverRow.NewsFeedUrl = Me.TextBoxNewsFeedUrl.Text
        serverRow.IsFavorite = Me.CheckBoxFavorite.Checked

        ' An edited row already belongs to its table, so only a new row is added.
        If Me._ServerRow Is Nothing Then Me._ServerDataTable.Rows.Add(serverRow)
        Me.Close()
    End Sub

    Private Sub LinkIconBrowse_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim iconDialog As New OpenFileDialog()
        iconDialog.Filter = "Icon (*.ico)|*.ico"
        ' Cancelling the dialog leaves the current icon path unchanged.
        If iconDialog.ShowDialog(Me) = DialogResult.OK Then Me.TextBoxIconPath.Text = iconDialog.FileName
    End Sub

#End Region

#Region " Text Setup "

    Private Function GetText(ByVal name As String) As String
        Dim addEditServerTextView As New DataView([Global].InterfaceTextDataSet.AddEditServerText)
        ' The name is placed between single quotes, so "TitleAdd" gives "<name column> =
        ' 'TitleAdd'".
        addEditServerTextView.RowFilter = String.Format( _
                         [Global].InvariantCulture, _
                         "{0} = '{1}'", _
                         [Global].InterfaceTextDataSet.AddEditServerTextColumn.NameColumn.ColumnName, _
                         name)

        ' A nonzero Count converts to True; with no match, the caller gets an empty string and the
        ' form title is blank.
        If addEditServerTextView.Count Then
            Return addEditServerTextView.Item(0)([Global].InterfaceTextDataSet.AddEditServerTextColumn.ValueColumn.ColumnName).ToString
        Else
            Return String.Empty
        End If

    End Function

#End Region

End Class
