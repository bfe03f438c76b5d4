Option Strict Off
Option Explicit On

Namespace DataMapping.L2Connector.Schema
''' <summary>
''' Typed data set of config/l2connector.config: the AppSetting table (the program's options, one
''' row) and the Server table (one row per game server).
''' </summary>
Public Class L2ConnectorSchema
    Inherits Global.System.Data.DataSet

    Private _AppSetting As AppSettingDataTable

    Private _Server As ServerDataTable

    ''' <summary>
    ''' Both typed tables are created and added here. The AppSetting and Server properties are
    ''' therefore never Nothing, and ReadXml fills these tables by name instead of building untyped
    ''' ones.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.DataSetName = "L2ConnectorSchema"
        Me._AppSetting = New AppSettingDataTable()
        Me.Tables.Add(Me._AppSetting)
        Me._Server = New ServerDataTable()
        Me.Tables.Add(Me._Server)
    End Sub

    Public ReadOnly Property AppSetting() As AppSettingDataTable
        Get
            Return Me._AppSetting
        End Get
    End Property

    Public ReadOnly Property Server() As ServerDataTable
        Get
            Return Me._Server
        End Get
    End Property

    ''' <summary>
    ''' Adds a column whose default value lets a new row be read before it is filled.
    ''' </summary>
    Friend Shared Function AddColumn(ByVal table As Global.System.Data.DataTable, ByVal name As String, ByVal defaultValue As Object) As Global.System.Data.DataColumn
        ' The column's data type is taken from the default's runtime type: False gives Boolean and
        ' an empty string gives String. A Nothing default would throw here, so the callers in
        ' these schemas always pass False or an empty string.
        Dim column As Global.System.Data.DataColumn = table.Columns.Add(name, defaultValue.GetType())
        ' With DefaultValue set, NewRow fills every column. The typed getters' CType casts then
        ' succeed on a fresh row instead of meeting DBNull.
        column.DefaultValue = defaultValue
        Return column
    End Function

    ''' <summary>
    ''' Holds the program's options. Nothing in the table limits it to one row, so callers choose
    ''' which row to read.
    ''' </summary>
    Public Class AppSettingDataTable
        Inherits Global.System.Data.DataTable

        Private _AutoConnectColumn As Global.System.Data.DataColumn

        Private _L2ExecutablePathColumn As Global.System.Data.DataColumn

        Private _L2UpdaterPathColumn As Global.System.Data.DataColumn

        Private _MinimizeOnConnectColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New("AppSetting")
            ' Column order here sets the order of the cells in each row and of the child elements
            ' WriteXml produces.
            Me._AutoConnectColumn = AddColumn(Me, "AutoConnect", False)
            Me._L2ExecutablePathColumn = AddColumn(Me, "L2ExecutablePath", "")
            Me._L2UpdaterPathColumn = AddColumn(Me, "L2UpdaterPath", "")
            Me._MinimizeOnConnectColumn = AddColumn(Me, "MinimizeOnConnect", False)
        End Sub

        ''' <summary>
        ''' Reading Rows(0) throws when this is 0, so callers can test it before reaching for the
        ''' settings row.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public ReadOnly Property AutoConnectColumn() As Global.System.Data.DataColumn
            Get
                Return Me._AutoConnectColumn
            End Get
        End Property

        Public ReadOnly Property L2ExecutablePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me._L2ExecutablePathColumn
            End Get
        End Property

        Public ReadOnly Property L2UpdaterPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me._L2UpdaterPathColumn
            End Get
        End Property

        Public ReadOnly Property MinimizeOnConnectColumn() As Global.System.Data.DataColumn
            Get
                Return Me._MinimizeOnConnectColumn
            End Get
        End Property

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder below, which is why this cast succeeds. The row
        ''' stays detached until it is added to Rows.
        ''' </summary>
        Public Function NewAppSettingRow() As AppSettingRow
            Return CType(Me.NewRow, AppSettingRow)
        End Function

        ''' <summary>
        ''' This override makes NewRow, ReadXml and every other row creation produce AppSettingRow.
        ''' Without it the casts to the typed row would throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AppSettingRow(builder)
        End Function

        ''' <summary>
        ''' Reports the row class to DataTable so the row arrays it builds are typed as
        ''' AppSettingRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AppSettingRow)
        End Function
    End Class

    ''' <summary>
    ''' Holds one row per server. It has no key or unique constraint, so duplicate names or several
    ''' rows with IsDefault true are all accepted.
    ''' </summary>
    Public Class ServerDataTable
        Inherits Global.System.Data.DataTable

        Private _IconColumn As Global.System.Data.DataColumn

        Private _IpAddressColumn As Global.System.Data.DataColumn

        Private _IsDefaultColumn As Global.System.Data.DataColumn

        Private _IsFavoriteColumn As Global.System.Data.DataColumn

        Private _NameColumn As Global.System.Data.DataColumn

        Private _NewsFeedUrlColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New("Server")
            Me._IconColumn = AddColumn(Me, "Icon", "")
            Me._IpAddressColumn = AddColumn(Me, "IpAddress", "")
            ' XML text true or false loads into these Boolean columns; WriteXml writes them back
            ' in lowercase, which the tests read as text.
            Me._IsDefaultColumn = AddColumn(Me, "IsDefault", False)
            Me._IsFavoriteColumn = AddColumn(Me, "IsFavorite", False)
            Me._NameColumn = AddColumn(Me, "Name", "")
            Me._NewsFeedUrlColumn = AddColumn(Me, "NewsFeedUrl", "")
        End Sub

        Public ReadOnly Property IconColumn() As Global.System.Data.DataColumn
            Get
                Return Me._IconColumn
            End Get
        End Property

        Public ReadOnly Property IpAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me._IpAddressColumn
            End Get
        End Property

        Public ReadOnly Property IsDefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me._IsDefaultColumn
            End Get
        End Property

        Public ReadOnly Property IsFavoriteColumn() As Global.System.Data.DataColumn
            Get
                Return Me._IsFavoriteColumn
            End Get
        End Property

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._NameColumn
            End Get
        End Property

        Public ReadOnly Property NewsFeedUrlColumn() As Global.System.Data.DataColumn
            Get
                Return Me._NewsFeedUrlColumn
            End Get
        End Property

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder below builds ServerRow. The new row must still
        ''' be added to Rows before it is saved.
        ''' </summary>
        Public Function NewServerRow() As ServerRow
            Return CType(Me.NewRow, ServerRow)
        End Function

        ''' <summary>
        ''' Makes every row of this table a ServerRow, including the rows loaded by ReadXml.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ServerRow(builder)
        End Function

        ''' <summary>
        ''' Types the arrays DataTable builds internally as ServerRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ServerRow)
        End Function
    End Class

    ''' <summary>
    ''' Typed accessors that read and write each cell through the owning table's column objects.
    ''' </summary>
    Public Class AppSettingRow
        Inherits Global.System.Data.DataRow

        Private _Table As AppSettingDataTable

        Friend Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
            ' The builder has already bound the row to its table, so Me.Table is set here. The
            ' cast succeeds only because AppSettingDataTable alone creates these rows.
            Me._Table = CType(Me.Table, AppSettingDataTable)
        End Sub

        Public Property AutoConnect() As Boolean
            Get
                ' CType throws InvalidCastException if the cell holds DBNull; the column default
                ' keeps new rows from holding it.
                Return CType(Me(Me._Table.AutoConnectColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me._Table.AutoConnectColumn) = value
            End Set
        End Property

        Public Property L2ExecutablePath() As String
            Get
                Return CType(Me(Me._Table.L2ExecutablePathColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._Table.L2ExecutablePathColumn) = value
            End Set
        End Property

        Public Property L2UpdaterPath() As String
            Get
                ' An empty default means a missing updater path reads as an empty string, not
                ' Nothing.
                Return CType(Me(Me._Table.L2UpdaterPathColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._Table.L2UpdaterPathColumn) = value
            End Set
        End Property

        Public Property MinimizeOnConnect() As Boolean
            Get
                ' A fresh row reads False here because of the column default.
                Return CType(Me(Me._Table.MinimizeOnConnectColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me._Table.MinimizeOnConnectColumn) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed accessors over one server row, resolved through the ServerDataTable's columns.
    ''' </summary>
    Public Class ServerRow
        Inherits Global.System.Data.DataRow

        Private _Table As ServerDataTable

        Friend Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
            ' The cached table gives each accessor its column object without a name lookup per
            ' call.
            Me._Table = CType(Me.Table, ServerDataTable)
        End Sub

        Public Property Icon() As String
            Get
                Return CType(Me(Me._Table.IconColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._Table.IconColumn) = value
            End Set
        End Property

        Public Property IpAddress() As String
            Get
                Return CType(Me(Me._Table.IpAddressColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._Table.IpAddressColumn) = value
            End Set
        End Property

        Public Property IsDefault() As Boolean
            Get
                ' Several rows may return True here at once, because the table does not enforce a
                ' single default.
                Return CType(Me(Me._Table.IsDefaultColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me._Table.IsDefaultColumn) = value
            End Set
        End Property

        Public Property IsFavorite() As Boolean
            Get
                Return CType(Me(Me._Table.IsFavoriteColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me._Table.IsFavoriteColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                ' The name is read as stored; the table neither trims it nor checks that it is
                ' unique.
                Return CType(Me(Me._Table.NameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._Table.NameColumn) = value
            End Set
        End Property

        Public Property NewsFeedUrl() As String
            Get
                ' The URL is kept as free text; the tests also store a local file path in it.
                Return CType(Me(Me._Table.NewsFeedUrlColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me._Table.NewsFeedUrlColumn) = value
            End Set
        End Property
    End Class
End Class
End Namespace
