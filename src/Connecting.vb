Imports System.ComponentModel

Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' Background equals TransparencyKey, so only the label text shows; borderless and hidden from the
''' taskbar.
''' </summary>
Public Class Connecting

    Inherits System.Windows.Forms.Form

#Region " Private Methods "

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' The message shown, painted at once since the caller keeps the UI thread busy.
    ''' </summary>
    Public WriteOnly Property StatusMessage() As String
        Set(ByVal value As String)
            LabelMessage.Text = value
            LabelMessage.Refresh()
        End Set
    End Property

#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub Connecting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
