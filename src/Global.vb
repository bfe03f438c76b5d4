' Shared helpers for a Windows Forms application: loading an XML or RSS feed into a DataSet,
' checking whether a host accepts TCP connections, resolving host names, writing text files and
' loading interface text. ResolveHost returns the kind of address array that GetHostOnlineStatus
' walks. Application_Dir is worked out once and cached. InterfaceTextDataSet builds its config
' path from it, and is also loaded only on first use.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports L2ConnectionManager.DataMapping.L2Connector

Friend Class [Global]
    Private Shared _Application_Dir As String
    Public Shared Function GetRssFeed(ByVal url As String) As DataSet
        Dim rssDataSet As New DataSet()
        Try
            ' A missing file or a feed site that can't be reached gives an empty data set
            ' instead of an exception; other read errors still propagate.
            rssDataSet.ReadXml(url, XmlReadMode.Auto)
        Catch fnex As FileNotFoundException
        Catch wex As WebException
        End Try

        Return rssDataSet
    End Function

    ''' <summary>
    ''' Tries each address in order and returns True on the first successful TCP connect. An empty
    ''' array, or one where every address throws, gives False.
    ''' </summary>
    Public Shared Function GetHostOnlineStatus(ByVal ipAddresses As IPAddress(), _
            ByVal port As Integer) As Boolean

        For Each ip As IPAddress In ipAddresses
            Dim ep As New IPEndPoint(ip, port)
            Dim s As New Sockets.Socket(ep.AddressFamily, Sockets.SocketType.Stream, Sockets.ProtocolType.Tcp)

            Try
                s.Connect(ep)
                If s.Connected Then
                    Return True
                Else
                    Exit For
                End If
            Catch se As System.Net.Sockets.SocketException
                ' This address refuses or times out: the next one is tried.
            Finally
                ' Runs on every path, including the early Return, so each socket opened here is
                ' closed.
                s.Close()
            End Try
        Next
        Return False
    End Function

    ''' <summary>
    ''' Any failure shows a message box and returns Nothing, so callers must check for Nothing
    ''' before passing the result to GetHostOnlineStatus.
    ''' </summary>
    Public Shared Function ResolveHost(ByVal hostName As String) As IPAddress()
        Try
            Return Dns.Resolve(hostName).AddressList
        Catch se As Sockets.SocketException
            MsgBox("Message : " & se.Message)
        Catch ane As ArgumentNullException
            MsgBox("Message : " & ane.Message)
        Catch nre As NullReferenceException
            MsgBox("Message : " & nre.Message)
        Catch ex As Exception
            MsgBox("Message : " & ex.Message)
        End Try
        Return Nothing
    End Function

    Public Shared ReadOnly Property Application_Dir() As String
        Get
            ' Cached after the first call; for example, an executable at C:\App\app.exe gives
            ' C:\App.
            If _Application_Dir Is Nothing Then
                _Application_Dir = New IO.FileInfo(Application.ExecutablePath).DirectoryName
            End If
            Return _Application_Dir
        End Get
    End Property

    Public Shared Sub WriteFile(ByVal fileName As String, ByVal value As String)
        Dim fi As New FileInfo(fileName)
        ' Missing parent folders are created first so the writer can open the file; passing False
        ' to the writer overwrites any existing content.
        If Not fi.Directory.Exists Then fi.Directory.Create()
        fi = Nothing

        Dim sw As New StreamWriter(fileName, False)
        sw.Write(value)
        sw.Close()
        sw = Nothing
    End Sub

    Private Shared _InterfaceTextDataSet As Schema.InterfaceTextDataSet
    Public Shared ReadOnly Property InterfaceTextDataSet() As Schema.InterfaceTextDataSet
        Get
            ' Loaded once per process; if config\interfacetext.config is absent under the
            ' application folder, the data set stays empty instead of failing.
            If _InterfaceTextDataSet Is Nothing Then
                _InterfaceTextDataSet = New Schema.InterfaceTextDataSet()

                If File.Exists(String.Format(InvariantCulture, "{0}\config\interfacetext.config", Application_Dir)) Then
                    _InterfaceTextDataSet.ReadXml(String.Format(InvariantCulture, "{0}\config\interfacetext.config", Application_Dir), XmlReadMode.Auto)
                End If

            End If
            Return _InterfaceTextDataSet
        End Get
    End Property

    Public Shared ReadOnly Property InvariantCulture() As Globalization.CultureInfo
        Get
            Return System.Globalization.CultureInfo.InvariantCulture
        End Get
    End Property

End Class
