Imports ixbeDex.iPlayer.iPlayer

''' <summary>
''' Checks that the ID3v1 reader gives empty strings when a file has no tag at all, and gives an
''' empty track when an ID3v1.0 comment leaves no room for one.
''' </summary>
Public Class Mp3TagTests

    <Fact>
    Public Sub AnMp3WithoutTagOrTrackGivesEmptyFields()
        Spiele(Sub()
                   File.WriteAllBytes("ohne.mp3", New Byte(4095) {})
                   Dim ohne As New MP3ID3v1("ohne.mp3")
                   Assert.Equal("", ohne(MP3ID3v1.FrameTypes.Title))
                   Assert.Equal("", ohne(MP3ID3v1.FrameTypes.Track))
                   ' ID3v1.0: a comment that fills byte 28 holds no track number.
                   Dim v10 As Byte() = System.Text.Encoding.ASCII.GetBytes("TAG" & "Song".PadRight(30) & New String(" "c, 64) & "Comment that fills all 30 char" & ChrW(12))
                   File.WriteAllBytes("v10.mp3", v10)
                   Dim tag As New MP3ID3v1("v10.mp3")
                   Assert.Equal("Song", tag(MP3ID3v1.FrameTypes.Title))
                   Assert.Equal("", tag(MP3ID3v1.FrameTypes.Track))
               End Sub)
    End Sub

End Class
