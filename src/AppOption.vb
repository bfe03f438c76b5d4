' Edits application settings held in one row of a settings table that the caller passes in. On
' load, the form makes sure the table has a row, copies that row's fields into the text boxes and
' check boxes, and fills the title from a text lookup. Browse links fill either path box from a
' file dialog. The save link copies the controls back into the row and closes the form; closing
' any other way leaves the row's fields as they were. The caller sees the edits through the shared
' table object.
Imports System.ComponentModel
Imports System.Data

Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports L2ConnectionManager.DataMapping.L2Connector.Schema.L2ConnectorSchema

Public Class AppOption

    Inherits System.Windows.Forms.Form

#Region " Public Members "

#End Region

#Region " Private Members "

    ''' <summary>
    ''' The caller's table, held by reference; Setting_Initial may add a row to it.
    ''' </summary>
    Private _AppSettingDataTable As AppSettingDataTable

    ''' <summary>
    ''' Row 0 of that table, so it is Nothing until the form has loaded and Setting_Initial has run.
    ''' </summary>
    Private _AppSettingRow As AppSettingRow

#End Region

#Region " Public Procedures "

#End Region

#Region " Private Procedures "

    Private Sub Display_Refresh()

    End Sub

    ''' <summary>
    ''' The settings row is the table's row 0, added when the table is empty.
    ''' </summary>
    Private Sub Setting_Initial()

        If _AppSettingDataTable.Count = 0 Then
            _AppSettingDataTable.Rows.Add(_AppSettingDataTable.NewAppSettingRow())
        End If
        ' Row 0 is used even when the table already holds several rows.
        _AppSettingRow = CType(_AppSettingDataTable.Rows(0), AppSettingRow)

        ' Gives an empty string if there is no "Title" entry, since that is what GetText returns
        ' on no match.
        Me.Text = GetText("Title")
        TextBoxL2ExecutablePath.Text = _AppSettingRow.L2ExecutablePath
        TextBoxL2UpdaterPath.Text = _AppSettingRow.L2UpdaterPath
        CheckBoxMinimizeOnConnect.Checked = _AppSettingRow.MinimizeOnConnect
        CheckBoxAutoConnect.Checked = _AppSettingRow.AutoConnect

        Display_Refresh()

    End Sub

    ''' <summary>
    ''' Lets the user choose a program; the stand-ins are scripts, so all files are offered too.
    ''' </summary>
    Private Sub BrowseProgram(ByVal pathTextBox As TextBox)

        Dim programDialog As New OpenFileDialog()
        programDialog.Filter = "Program (*.exe)|*.exe|All files (*.*)|*.*"
        If programDialog.ShowDialog(Me) = DialogResult.OK Then
            pathTextBox.Text = programDialog.FileName
        End If

    End Sub

    Private Sub LinkSave_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)

        ' Values go into the row as typed; an empty path box stores an empty string.
        _AppSettingRow.L2ExecutablePath = TextBoxL2ExecutablePath.Text
        _AppSettingRow.L2UpdaterPath = TextBoxL2UpdaterPath.Text
        _AppSettingRow.MinimizeOnConnect = CheckBoxMinimizeOnConnect.Checked
        _AppSettingRow.AutoConnect = CheckBoxAutoConnect.Checked
        Me.Close()

    End Sub

    Private Sub LinkL2ExecutablePathBrowse_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)

        BrowseProgram(TextBoxL2ExecutablePath)

    End Sub

    Private Sub LinkL2UpdaterPathBrowse_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)

        BrowseProgram(TextBoxL2UpdaterPath)

    End Sub

    Private Function GetText(ByVal name As String) As String

        Dim dv As DataView

        dv = New DataView([Global].InterfaceTextDataSet.AppOptionText)

        With dv
            ' Builds a filter such as "<name column> = 'Title'", matching the requested name
            ' exactly.
            .RowFilter = String.Format([Global].InvariantCulture, "{0} = '{1}'", _
                [Global].InterfaceTextDataSet.AppOptionTextColumn.NameColumn.ColumnName, _
                name)
        End With

        ' The match count converts to Boolean, so any nonzero count reads the first matching row
        ' only.
        If dv.Count Then
            Return dv(0).Item([Global].InterfaceTextDataSet.AppOptionTextColumn.ValueColumn.ColumnName).ToString
        End If

        Return String.Empty

    End Function

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Private, so the form is only built through the table-taking constructor, which chains here
    ''' to wire the three link handlers.
    ''' </summary>
    Private Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler LinkSave.LinkClicked, AddressOf LinkSave_LinkClicked
        AddHandler LinkL2UpdaterPathBrowse.LinkClicked, AddressOf LinkL2UpdaterPathBrowse_LinkClicked
        AddHandler LinkL2ExecutablePathBrowse.LinkClicked, AddressOf LinkL2ExecutablePathBrowse_LinkClicked

    End Sub

    ''' <summary>
    ''' The passed table is stored, not copied, so saves land in the caller's table.
    ''' </summary>
    Public Sub New(ByRef appSettingDataTable As AppSettingDataTable)

        Me.New()

        'Add any initialization after the InitializeComponent() call
        _AppSettingDataTable = appSettingDataTable

    End Sub

#End Region

    ''' <summary>
    ''' Binding waits until load, after the constructor has stored the table.
    ''' </summary>
    Private Sub AppOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Setting_Initial()

    End Sub

End Class
