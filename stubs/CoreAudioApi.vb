' Stand-in for CoreAudioApi, the sound card's level meter (a device that does not exist here).
' The peaks are read from the 16-bit PCM samples of the WAV that the media player stand-in
' plays, around its position, so the meters follow the file; 0 while nothing plays.
Namespace CoreAudioApi

    Public Enum DataFlow
        Render
        Capture
        All
    End Enum

    Public Enum Role
        Console
        Multimedia
        Communications
    End Enum

    Public Class MMDeviceEnumerator
        Public Shared Function GetDefaultAudioEndpoint(ByVal dataFlow As DataFlow, ByVal role As Role) As MMDevice
            Return New MMDevice()
        End Function
    End Class

    Public Class MMDevice
        Public ReadOnly Property AudioMeterInformation As New AudioMeterInformation()
    End Class

    Public Class AudioMeterInformation
        ''' <summary>The seconds of sound around the position that a peak is taken from.</summary>
        Private Const Window As Double = 0.05
        Private wave As AxWMPLib.WaveData
        Private waveFile As String

        Public ReadOnly Property MasterPeakValue As Single
            Get
                Return GetChannelsPeakValue().Max()
            End Get
        End Property

        ''' <summary>The peak of each of two channels, 0 to 1; a mono file gives both the same.</summary>
        Public Function GetChannelsPeakValue() As Single()
            Dim peaks(1) As Single
            Dim player As AxWMPLib.AxWindowsMediaPlayer = AxWMPLib.AxWindowsMediaPlayer.Playing
            If player Is Nothing OrElse player.playState <> WMPLib.WMPPlayState.wmppsPlaying Then Return peaks
            If waveFile <> player.MediaFile Then
                waveFile = player.MediaFile
                wave = AxWMPLib.WaveData.Read(waveFile)
            End If
            If wave Is Nothing OrElse wave.Channels < 1 Then Return peaks
            Dim frame As Integer = 2 * wave.Channels
            Dim first As Integer = CInt(Math.Floor((player.Position - Window / 2) * wave.ByteRate / frame)) * frame
            Dim last As Integer = first + CInt(Window * wave.ByteRate / frame) * frame
            first = Math.Max(0, first)
            last = Math.Min(last, wave.DataLength - frame)
            For p As Integer = first To last Step frame
                For c As Integer = 0 To Math.Min(wave.Channels, 2) - 1
                    Dim level As Single = Math.Abs(CInt(BitConverter.ToInt16(wave.Bytes, wave.DataOffset + p + 2 * c))) / 32768.0F
                    If level > peaks(c) Then peaks(c) = level
                Next
            Next
            If wave.Channels = 1 Then peaks(1) = peaks(0)
            Return peaks
        End Function
    End Class

End Namespace
