' Gives typed access to the Name and Value columns of three text tables held by the data set:
' AddEditServerText, AppOptionText and ConnectorText. Each of the three public properties builds
' its wrapper object on first read and returns that same instance afterwards. A wrapper keeps only
' a reference to the data set it was built with. On every read it fetches the column from that
' data set's table, so it reflects whatever table the data set holds at that moment.
Namespace DataMapping.L2Connector.Schema
    Public Class InterfaceTextDataSet
        Inherits InterfaceTextSchema

        Private _AddEditServerTextColumn As AddEditServerTextDataColumn
        Private _AppOptionTextColumn As AppOptionTextDataColumn
        Private _ConnectorTextColumn As ConnectorTextDataColumn

        Public ReadOnly Property AddEditServerTextColumn() As AddEditServerTextDataColumn
            Get
                ' The wrapper is created once, on first access, and later reads return the cached
                ' instance.
                If _AddEditServerTextColumn Is Nothing Then
                    _AddEditServerTextColumn = New AddEditServerTextDataColumn(Me)
                End If
                Return _AddEditServerTextColumn
            End Get
        End Property

        Public ReadOnly Property AppOptionTextColumn() As AppOptionTextDataColumn
            Get
                If _AppOptionTextColumn Is Nothing Then
                    _AppOptionTextColumn = New AppOptionTextDataColumn(Me)
                End If
                Return _AppOptionTextColumn
            End Get
        End Property

        Public ReadOnly Property ConnectorTextColumn() As ConnectorTextDataColumn
            Get
                If _ConnectorTextColumn Is Nothing Then
                    _ConnectorTextColumn = New ConnectorTextDataColumn(Me)
                End If
                Return _ConnectorTextColumn
            End Get
        End Property

        Public Class AddEditServerTextDataColumn

            ''' <summary>
            ''' This is set only by the constructor, and every column lookup goes through it, so a
            ''' wrapper always reads the tables of the data set that created it.
            ''' </summary>
            Private _Parent As InterfaceTextDataSet

            Public Sub New(ByVal parent As InterfaceTextDataSet)
                _Parent = parent
            End Sub

            Public ReadOnly Property NameColumn() As System.Data.DataColumn
                Get
                    ' The column is looked up on each call rather than stored, so a replaced
                    ' table's new column is returned.
                    Return _Parent.AddEditServerText.NameColumn
                End Get
            End Property

            Public ReadOnly Property ValueColumn() As System.Data.DataColumn
                Get
                    Return _Parent.AddEditServerText.ValueColumn
                End Get
            End Property

        End Class

        Public Class AppOptionTextDataColumn

            Private _Parent As InterfaceTextDataSet

            Public Sub New(ByVal parent As InterfaceTextDataSet)
                _Parent = parent
            End Sub

            Public ReadOnly Property NameColumn() As System.Data.DataColumn
                Get
                    Return _Parent.AppOptionText.NameColumn
                End Get
            End Property

            Public ReadOnly Property ValueColumn() As System.Data.DataColumn
                Get
                    Return _Parent.AppOptionText.ValueColumn
                End Get
            End Property

        End Class

        Public Class ConnectorTextDataColumn

            Private _Parent As InterfaceTextDataSet

            Public Sub New(ByVal parent As InterfaceTextDataSet)
                _Parent = parent
            End Sub

            Public ReadOnly Property NameColumn() As System.Data.DataColumn
                Get
                    Return _Parent.ConnectorText.NameColumn
                End Get
            End Property

            Public ReadOnly Property ValueColumn() As System.Data.DataColumn
                Get
                    ' This forwards to the ConnectorText table in the same way as the other
                    ' wrappers.
                    Return _Parent.ConnectorText.ValueColumn
                End Get
            End Property

        End Class

    End Class
End Namespace
