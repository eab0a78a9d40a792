Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents innoVRLabel As System.Windows.Forms.Label
    Friend WithEvents PlayRC As System.Windows.Forms.Label
    Friend WithEvents LedVideo As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents S_Monat As System.Windows.Forms.ComboBox
    Friend WithEvents picWave As System.Windows.Forms.PictureBox
    Friend WithEvents NoFiles As System.Windows.Forms.Label
    Friend WithEvents ButDic As System.Windows.Forms.Button
    Friend WithEvents LedDic As System.Windows.Forms.TextBox
    Friend WithEvents TransSW As System.Windows.Forms.TrackBar
    Friend WithEvents TransProgressBAR As ixbeDex.verticalProgressBAR
    Friend WithEvents TransPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LedCon As System.Windows.Forms.TextBox
    Friend WithEvents NoRoot As System.Windows.Forms.PictureBox

    Dim rs As String

    Public PlayMin As Integer
    Public Playsec As Integer
    Public Playhour As Integer
    Public PlayDuration As Double
    Public Playcnt As Double
    Public PlayerStart As Boolean
    ''' <summary>
    ''' Point is a structure, so mouseOffset starts at (0, 0) and is copied on every assignment.
    ''' Changing a copy does not change this field.
    ''' </summary>
    Public mouseOffset As Point 'for moving in borderless mode
    Private ResourceFilePath As String
    Private FileToPlay As String
    Private ResourceURL As String
    Public SchirmMaxX As Integer 'Maximale Bildschirmgröße - X
    Public SchirmMaxY As Integer 'Maximale Bildschirmgröße - Y
    Public httpUser As String
    Public httpPw As String
    Public sDrive As String
    Public CFpath As String
    Public MapCF As Boolean
    Public TestF As Boolean
    Public RenOK As Boolean
    Public FileToProcess As Boolean 'Flag for renaming all files
    Public StoreRoot As String 'Important for delete of raw files in CF
    Public StoreRTtmp As String 'Important for delete of raw files in CF
    Public MainlDelay As Integer
    Public DimCDR0 As Integer 'DimCallDetailRecordList0
    Public MyActDay As Integer
    Public Gag As Integer
    ''' <summary>
    ''' For example, 30 seconds into a 120-second clip gives 25.
    ''' </summary>
    Public PlPP As Integer 'Playtime position in Percent
    Public CDR0new As Boolean 'indicates new CDR0
    Public Edition As String
    Public Version As String
    Public Build As String
    Public Periode As String 'used to define 'old period for recording dir
    Public PerioTmp As String 'used to define 'new period for recording dir
    Public IOdir As String
    Public PlayerManualStop As Boolean
    Public PlaylistStop As Boolean
    Public SperrSuche As Boolean
    Public Selected As Boolean 'flag to indicate a "selected items" change
    Public PlayerDrive As String
    Public DoDa As String
    Public Blinken As Integer
    Public myRoot As String 'The Source File
    Public ActualClip As String
    Public ssle As Integer
    ''' <summary>
    ''' As an index into Playlist, pl is valid only from 0 to Playlist.Length - 1, because Visual
    ''' Basic arrays start at 0.
    ''' </summary>
    Public pl As Integer   ' This marks the ActualClip in the Playlist
    Public LastMasterVol As Integer 'used to check if iQM changes the master volume
    Public RecEneabled As Boolean 'new recorder control via tcp/ip
    Public PingBoolean As Boolean 'used to end ping operation
    Public LinkOK As Boolean
    Public RecKeepAlive As Integer
    ''' <summary>
    ''' There is only one client and stream field, so this form can hold only one recorder
    ''' connection at a time. The old one is closed before a new one is assigned.
    ''' </summary>
    Private stream As NetworkStream
    ''' <summary>
    ''' A StreamWriter buffers its output, so a line written to the recorder is only sent after
    ''' Flush is called or when AutoFlush is set.
    ''' </summary>
    Private streamw As StreamWriter
    ''' <summary>
    ''' ReadLine blocks until a newline arrives and returns Nothing once the peer closes the
    ''' connection, so a read loop has to test for Nothing to end.
    ''' </summary>
    Private streamr As StreamReader
    Public Threadcnt As Integer
    Public AussVon As Integer
    Public AussBis As Integer
    Public Warschonmal As Boolean
    Public DoAussLoop As Boolean
    Public inPause As Boolean
    Public inPlay As Boolean
    Public TransS As Boolean
    Public Instring As String
    Private itm As ListViewItem

    ''' <summary>
    ''' device is Nothing until an audio endpoint is assigned, and using it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public device As CoreAudioApi.MMDevice
    Public Lev1 As Integer 'contains the level of leftside peak meter
    Public Lev2 As Integer 'contains the level of rightsite peak 
    Public Lev3 As Integer
    Public PegelMalZwei As Boolean
    Public DownCNT As Boolean
    Public TrackDuration As Integer
    Public JustPlayer As Boolean

    'The following variables will be used for the iQM client
    Public iQMEneabled As Boolean 'new recorder control via tcp/ip
    Public iQMPingBoolean As Boolean 'used to end ping operation
    Public iQMLinkOK As Boolean
    Public iQMKeepAlive As Integer
    ''' <summary>
    ''' As with the recorder link, the form holds a single iQM connection at a time.
    ''' </summary>
    Private iQMstream As NetworkStream
    ''' <summary>
    ''' The same buffering applies to the iQM link, so written lines need Flush or AutoFlush before
    ''' they leave.
    ''' </summary>
    Private iQMstreamw As StreamWriter
    ''' <summary>
    ''' As with the recorder link, ReadLine returns Nothing when the iQM side closes the connection.
    ''' </summary>
    Private iQMstreamr As StreamReader
    Public iQMThreadcnt As Integer
    Public iQMAussVon As Integer
    Public iQMAussBis As Integer
    Public iQMWarschonmal As Boolean
    Public iQMDoAussLoop As Boolean
    Public iQMInstring As String

    ' try to place an Mousepointer on Systray
    Public Shared McPx As Integer
    Public Shared McPy As Integer
    Public MCI As ListViewItem

    'for Drag and drop two Arrays to identify the MP3 Files - containing Name and Path
    Public Pfad As String

    Public Docking As Boolean 'ContextMenu Change

    ''' <summary>
    ''' This is a third connection slot, separate from the recorder and iQM links. Each of them
    ''' needs its own streams, because they share none of these fields.
    ''' </summary>
    Private RCstream As System.Net.Sockets.NetworkStream
    ''' <summary>
    ''' The same buffering applies here, so written lines need Flush or AutoFlush before they leave.
    ''' </summary>
    Private RCstreamw As System.IO.StreamWriter
    ''' <summary>
    ''' ReadLine returns Nothing when the remote side closes, and read loops must stop on it.
    ''' </summary>
    Private RCstreamr As System.IO.StreamReader
    Private RCStartupTCP As Boolean

    'new TC[/ip protocol:
    ''' <summary>
    ''' Only one listener can bind a given port on an address, so Start on a port already in use
    ''' throws SocketException.
    ''' </summary>
    Private RCserver As TcpListener
    ''' <summary>
    ''' TcpListener and IPEndPoint accept ports only from 0 to 65535, and a value outside that range
    ''' throws ArgumentOutOfRangeException. A value of 0 lets the system pick any free port.
    ''' </summary>
    Public RCportN As Integer
    Public RCjustOne As Boolean
    Public RCcom As Boolean

    Public SMyVol As Boolean 'SetMyVolume
    Public MuteSwitch As Boolean 'Flag of Mute
    Public XMLFileName As String 'IO File Name

    ''' <summary>
    ''' Date fields hold Date.MinValue until they are assigned, so comparing them against real file
    ''' times before they are set gives misleading results.
    ''' </summary>
    Public SecFW As Date
    Public SecFC As Date
    Public SecFN As String 'including the attribues
    Public SecFL As Double

    'All of this variables must be predefined, because there is no Preference File for this "switched of" variables
    Public MyVolVal As Integer
    Public MyRightVal As Integer
    Public MyleftVal As Integer

    Public TraChannel As Integer 'the Transmission channel of iQM

    Public VideoSwitch As Boolean
    Public ArchievEin As Boolean 'Sets implicite a network backup after recording, detailed description see "Form1 Recorder"

    Public AllowBackup As Boolean 'Flag to backup MNDTKxxx.raw files to a Recording Archive 
    Public DirEmpty As Boolean
    Public BrowseDtmp As String ' BrowseSource Path temp
    Public UserSchluessel As String
    Public NoteDatei As String
    Public uSchl As Boolean

End Class
