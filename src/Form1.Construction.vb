Imports System.Threading
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 101 rows of 2 columns.
    ''' </summary>
    Public FileToKill(100, 1) As String
    Public Playlist(100) As String          'This playlist should never change

    Public Rdata(10, 99) As String  'List of Data for the Raw XML parse data.
    Public Cdata(8, 99) As String   'List of Data for the Raw XML parse data.
    Public CDRnib(9) As String      'Call Data Record fields

    '-----
    ' Threading for sip registration
    '-----
    Private client As New System.Net.Sockets.TcpClient()
    ''' <summary>
    ''' These threads are only created here and still need Start, which each Thread accepts only
    ''' once.
    ''' </summary>
    Public t As New Thread(AddressOf Listen)
    Public t2 As New Thread(AddressOf Listen)
    Public t3 As New Thread(AddressOf Listen)
    Public t4 As New Thread(AddressOf Listen)
    Public t5 As New Thread(AddressOf Listen)
    Private iQMclient As New System.Net.Sockets.TcpClient()
    Public iQMt As New Thread(AddressOf iQMListen)
    Public iQMt2 As New Thread(AddressOf iQMListen)
    Public iQMt3 As New Thread(AddressOf iQMListen)
    Public iQMt4 As New Thread(AddressOf iQMListen)
    Public iQMt5 As New Thread(AddressOf iQMListen)

    ' One dimensional array to store MCI fields. (5 are created)
    Public MCIFields(4) As String
    Public DoMCRef As Boolean = 0

    Private RCclient As New System.Net.Sockets.TcpClient()
    Private RCt As New Thread(AddressOf RCListenToNewConnection)
    Private mainthread As New Thread(AddressOf RCListenToNewConnection)
    Private list As New List(Of Connection)()
    ''' <summary>
    ''' Field initializers run before the constructor, so this endpoint takes RCportN while it is
    ''' still 0, and setting RCportN later does not change it.
    ''' </summary>
    Private ipendpoint As New IPEndPoint(IPAddress.Any, RCportN)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
