Option Strict Off
Option Explicit On

Namespace DataMapping.L2Connector.Schema
''' <summary>
''' Typed data set of config/interfacetext.config: the texts of the main window (ConnectorText),
''' of the options dialog (AppOptionText) and of the server dialog (AddEditServerText), each a
''' table of Name and Value.
''' </summary>
Public Class InterfaceTextSchema
    Inherits Global.System.Data.DataSet

    Private _AddEditServerText As TextDataTable

    Private _AppOptionText As TextDataTable

    Private _ConnectorText As TextDataTable

    ''' <summary>
    ''' Builds the three tables in a fixed order and registers each in Tables. Each table therefore
    ''' exists even when the text file lacks its section, and the table names match the XML element
    ''' names that ReadXml maps rows to.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.DataSetName = "InterfaceTextSchema"
        Me._AddEditServerText = New TextDataTable("AddEditServerText")
        Me.Tables.Add(Me._AddEditServerText)
        Me._AppOptionText = New TextDataTable("AppOptionText")
        Me.Tables.Add(Me._AppOptionText)
        Me._ConnectorText = New TextDataTable("ConnectorText")
        Me.Tables.Add(Me._ConnectorText)
    End Sub

    Public ReadOnly Property AddEditServerText() As TextDataTable
        Get
            Return Me._AddEditServerText
        End Get
    End Property

    Public ReadOnly Property AppOptionText() As TextDataTable
        Get
            Return Me._AppOptionText
        End Get
    End Property

    Public ReadOnly Property ConnectorText() As TextDataTable
        Get
            Return Me._ConnectorText
        End Get
    End Property

    ''' <summary>
    ''' One row shape serves all three text tables; only the table name passed in by the caller
    ''' tells them apart.
    ''' </summary>
    Public Class TextDataTable
        Inherits Global.System.Data.DataTable

        Private _NameColumn As Global.System.Data.DataColumn

        Private _ValueColumn As Global.System.Data.DataColumn

        ''' <summary>
        ''' The name given here has to match the element name in the text file, or ReadXml will not
        ''' put those rows into this table.
        ''' </summary>
        Public Sub New(ByVal tableName As String)
            MyBase.New(tableName)
            ' Both columns are typed String by the shared helper with an empty-string default, so
            ' a row read without a Value element still casts cleanly to String.
            Me._NameColumn = L2ConnectorSchema.AddColumn(Me, "Name", "")
            Me._ValueColumn = L2ConnectorSchema.AddColumn(Me, "Value", "")
        End Sub

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._NameColumn
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me._ValueColumn
            End Get
        End Property
    End Class
End Class
End Namespace
