' Stand-in for the Windows Media Player ActiveX control (AxWMPLib / WMPLib), a renderer that
' does not exist here. It plays no sound: a clip "plays" by its position running on in real
' time and a WAV's duration comes from its header. stop() and pause() raise their state change
' during the call; a start and a clip's end are raised afterwards by its timer on the UI thread.
Imports System.ComponentModel
Imports System.IO

Namespace WMPLib

    ''' <summary>
    ''' Only four play states are defined here. The real WMPLib enum also has wmppsMediaEnded (8),
    ''' wmppsTransitioning (9), wmppsReady (10) and others. This stub never reports those, and a
    ''' clip's end shows only as wmppsStopped.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

End Namespace

Namespace AxWMPLib

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The player that plays now, read by the level meter stand-in.</summary>
        Friend Shared Playing As AxWindowsMediaPlayer

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler

        Private ReadOnly clock As New Stopwatch()
        Private ReadOnly ticker As New Timer()
        Private ReadOnly pending As New Queue(Of Integer)
        Private startPosition As Double
        Private mediaUrl As String = ""
        Private state As Integer

        Public Property OcxState As AxHost.State
        Public Property uiMode As String = "full"
        Public ReadOnly Property Ctlcontrols As WMPControls
        Public ReadOnly Property settings As New WMPSettings()
        Public ReadOnly Property currentMedia As New WMPMedia()
        Friend ReadOnly Property MediaFile As String
            Get
                Return mediaUrl
            End Get
        End Property

        Public Sub New()
            Ctlcontrols = New WMPControls(Me)
            BackColor = Color.Black
            ForeColor = Color.White
            ticker.Interval = 10
            AddHandler ticker.Tick, AddressOf Ticker_Tick
            ticker.Start()
        End Sub

        Public Property URL As String
            Get
                Return mediaUrl
            End Get
            Set(ByVal value As String)
                StopClip()
                mediaUrl = If(value, "")
                currentMedia.duration = 0
                If File.Exists(mediaUrl) Then
                    currentMedia.duration = MediaDuration(mediaUrl)
                    StartClip(0)
                End If
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return CType(state, WMPLib.WMPPlayState)
            End Get
        End Property

        Friend Property Position As Double
            Get
                Dim p As Double = startPosition
                If state = WMPLib.WMPPlayState.wmppsPlaying Then p += clock.Elapsed.TotalSeconds
                Return Math.Min(p, currentMedia.duration)
            End Get
            Set(ByVal value As Double)
                startPosition = Math.Max(0, Math.Min(value, currentMedia.duration))
                If state = WMPLib.WMPPlayState.wmppsPlaying Then clock.Restart()
            End Set
        End Property

        Friend Sub StartClip(ByVal from As Double)
            If Not File.Exists(mediaUrl) Then Exit Sub
            startPosition = from
            clock.Restart()
            Playing = Me
            SetState(WMPLib.WMPPlayState.wmppsPlaying)
        End Sub

        Friend Sub PauseClip()
            If state <> WMPLib.WMPPlayState.wmppsPlaying Then Exit Sub
            startPosition = Position
            clock.Reset()
            SetState(WMPLib.WMPPlayState.wmppsPaused, True)
        End Sub

        Friend Sub StopClip(Optional ByVal now As Boolean = False)
            clock.Reset()
            startPosition = 0
            If Playing Is Me Then Playing = Nothing
            If state = WMPLib.WMPPlayState.wmppsPaused OrElse state = WMPLib.WMPPlayState.wmppsPlaying Then SetState(WMPLib.WMPPlayState.wmppsStopped, now)
        End Sub

        ''' <summary>Queues the change; now raises it, after those still queued, before returning.</summary>
        Private Sub SetState(ByVal newState As Integer, Optional ByVal now As Boolean = False)
            If newState = state Then Exit Sub
            state = newState
            pending.Enqueue(newState)
            If now Then RaisePending()
        End Sub

        Private Sub RaisePending()
            While pending.Count > 0
                RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(pending.Dequeue()))
            End While
        End Sub

        Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs)
            If state = WMPLib.WMPPlayState.wmppsPlaying AndAlso Position >= currentMedia.duration Then StopClip()
            RaisePending()
        End Sub

        ''' <summary>A WAV's length from its header; other media are taken at 128 kbit/s.</summary>
        Friend Shared Function MediaDuration(ByVal path As String) As Double
            Dim format As WaveData = WaveData.Read(path)
            If format IsNot Nothing Then Return format.DataLength / format.ByteRate
            ' Any non-WAV file gets its length from its size at 16000 bytes a second. The real
            ' control reports the media's actual duration instead.
            Return New FileInfo(path).Length / 16000
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawString(System.IO.Path.GetFileName(mediaUrl), Font, Brushes.White, 4, 4)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then ticker.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Class WMPControls
            Private ReadOnly player As AxWindowsMediaPlayer

            Friend Sub New(ByVal player As AxWindowsMediaPlayer)
                Me.player = player
            End Sub

            Public Property currentPosition As Double
                Get
                    Return player.Position
                End Get
                Set(ByVal value As Double)
                    player.Position = value
                End Set
            End Property

            Public Sub play()
                If player.state = WMPLib.WMPPlayState.wmppsPaused Then
                    player.StartClip(player.startPosition)
                ElseIf player.state <> WMPLib.WMPPlayState.wmppsPlaying Then
                    player.StartClip(player.Position)
                End If
            End Sub

            Public Sub pause()
                player.PauseClip()
            End Sub

            Public Sub [stop]()
                player.StopClip(True)
            End Sub
        End Class

        ''' <summary>
        ''' These settings are only stored, and nothing here reads them. In the real control,
        ''' volume, balance and mute change the sound that is played.
        ''' </summary>
        Public Class WMPSettings
            Public Property volume As Integer = 50
            Public Property balance As Integer
            Public Property mute As Boolean
        End Class

        Public Class WMPMedia
            Public Property duration As Double
        End Class

    End Class

    ''' <summary>The format and sample data of a 16-bit PCM WAV file.</summary>
    Friend Class WaveData
        Public ByteRate As Integer
        Public Channels As Integer
        Public DataOffset As Integer
        Public DataLength As Integer
        Public Bytes As Byte()

        ''' <summary>Nothing where the file is not a RIFF WAVE with a format and a data chunk.</summary>
        Public Shared Function Read(ByVal path As String) As WaveData
            Dim b As Byte() = File.ReadAllBytes(path)
            If b.Length < 12 OrElse System.Text.Encoding.ASCII.GetString(b, 0, 4) <> "RIFF" OrElse System.Text.Encoding.ASCII.GetString(b, 8, 4) <> "WAVE" Then Return Nothing
            Dim w As New WaveData With {.Bytes = b}
            Dim p As Integer = 12
            While p + 8 <= b.Length
                Dim id As String = System.Text.Encoding.ASCII.GetString(b, p, 4)
                Dim size As Integer = BitConverter.ToInt32(b, p + 4)
                If id = "fmt " Then
                    w.Channels = BitConverter.ToInt16(b, p + 10)
                    w.ByteRate = BitConverter.ToInt32(b, p + 16)
                ElseIf id = "data" Then
                    w.DataOffset = p + 8
                    w.DataLength = Math.Min(size, b.Length - w.DataOffset)
                    If w.ByteRate > 0 Then Return w
                End If
                p += 8 + size + (size And 1)
            End While
            Return Nothing
        End Function
    End Class

End Namespace
