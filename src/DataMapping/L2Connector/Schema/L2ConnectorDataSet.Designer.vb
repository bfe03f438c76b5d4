Option Strict Off
Option Explicit On

Namespace DataMapping.L2Connector.Schema
Public Class L2ConnectorDataSet
    Inherits L2ConnectorSchema
    
    Private _AppSettingColumn As AppSettingDataColumn
    
    Private _ServerColumn As ServerDataColumn
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public ReadOnly Property AppSettingColumn() As AppSettingDataColumn
        Get
            If (Me._AppSettingColumn Is Nothing) Then
                Me._AppSettingColumn = New AppSettingDataColumn(Me)
            End If
            Return Me._AppSettingColumn
        End Get
    End Property
    
    Public ReadOnly Property ServerColumn() As ServerDataColumn
        Get
            If (Me._ServerColumn Is Nothing) Then
                Me._ServerColumn = New ServerDataColumn(Me)
            End If
            Return Me._ServerColumn
        End Get
    End Property
    
    Public Class AppSettingDataColumn
        
        Private _Parent As L2ConnectorDataSet
        
        Public Sub New(ByVal parent As L2ConnectorDataSet)
            MyBase.New
            Me._Parent = parent
        End Sub
        
        Public ReadOnly Property AutoConnectColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.AppSetting.AutoConnectColumn
            End Get
        End Property
        
        Public ReadOnly Property L2ExecutablePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.AppSetting.L2ExecutablePathColumn
            End Get
        End Property
        
        Public ReadOnly Property L2UpdaterPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.AppSetting.L2UpdaterPathColumn
            End Get
        End Property
        
        Public ReadOnly Property MinimizeOnConnectColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.AppSetting.MinimizeOnConnectColumn
            End Get
        End Property
    End Class
    
    Public Class ServerDataColumn
        
        Private _Parent As L2ConnectorDataSet
        
        Public Sub New(ByVal parent As L2ConnectorDataSet)
            MyBase.New
            Me._Parent = parent
        End Sub
        
        Public ReadOnly Property IconColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.Server.IconColumn
            End Get
        End Property
        
        Public ReadOnly Property IpAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.Server.IpAddressColumn
            End Get
        End Property
        
        Public ReadOnly Property IsDefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.Server.IsDefaultColumn
            End Get
        End Property
        
        Public ReadOnly Property IsFavoriteColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.Server.IsFavoriteColumn
            End Get
        End Property
        
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.Server.NameColumn
            End Get
        End Property
        
        Public ReadOnly Property NewsFeedUrlColumn() As Global.System.Data.DataColumn
            Get
                Return Me._Parent.Server.NewsFeedUrlColumn
            End Get
        End Property
    End Class
End Class
End Namespace
