Imports ixbeDex

''' <summary>
''' Checks play-only mode over an arbitrary folder. Media files are listed and notes.txt is not, and
''' the three direction buttons act as type filters there. An MP3's ID3v1 tag fills the detail
''' fields, and a video with a dotted name plays in a visible player.
''' </summary>
Public Class MediaPlayerTests

    <Fact>
    Public Sub AnyFoldersMediaFilesAreListedFilteredAndShown()
        Spiele(Sub()
                   Dim medien As String = Path.Combine(Environment.CurrentDirectory, "media") & "/"
                   Aufnahme(medien & "a.wav", 2)
                   Dim mp3(4095) As Byte
                   ' The last 128 bytes form an ID3v1 tag: the letters TAG, then 30 bytes each for
                   ' title, artist and album, 4 for the year, 30 for the comment and one genre
                   ' byte.
                   Dim tag As Byte() = System.Text.Encoding.ASCII.GetBytes("TAG" & "Song".PadRight(30, ChrW(0)) & "Band".PadRight(30) & "Album".PadRight(30, ChrW(0)) & "2001" & New String(ChrW(0), 30) & ChrW(12))
                   ' Byte 126 is the comment's last byte. With byte 125 left zero, it holds track
                   ' number 7, which appears in "7 - Song" below.
                   tag(126) = 7
                   tag.CopyTo(mp3, 4096 - 128)
                   File.WriteAllBytes(medien & "b.mp3", mp3)
                   ' A video whose name holds another dot before its extension.
                   File.WriteAllBytes(medien & "c.v1.avi", New Byte(65535) {})
                   File.WriteAllText(medien & "notes.txt", "no media")
                   Einrichten(Ablage(), Sub(k) k.NormAudio.Checked = True)
                   ' The browse path is the media folder, whose three media files the list is
                   ' expected to show after JustPlay.
                   File.WriteAllText("iPlayer_User_Setup.xml", "<User_Setup><General BrowsePath=""" & medien & """ /></User_Setup>")
                   Dim f As Form1 = Starte()
                   Assert.True(f.JustPlay.Visible)
                   f.JustPlay.PerformClick()
                   Assert.Equal(507, f.Height)
                   Assert.True(f.BrowseDir.Visible)
                   Assert.Equal({"a.wav", "b.mp3", "c.v1.avi"}, Liste(f).OrderBy(Function(n) n))
                   f.IOin.PerformClick()
                   Assert.Equal({"a.wav"}, Liste(f))
                   f.IOout.PerformClick()
                   Assert.Equal({"a.wav", "b.mp3"}, Liste(f).OrderBy(Function(n) n))
                   f.AbisZ.PerformClick()
                   Assert.Equal({"c.v1.avi"}, Liste(f))
                   f.IOio.PerformClick()

                   Klicke(f.MainLog, Array.IndexOf(Liste(f), "b.mp3"))
                   Assert.Equal("Band", f.LabCaller.Text)
                   Assert.Equal("Album", f.LabCalled.Text)
                   Assert.Equal("7 - Song", f.LabTTA.Text)
                   Assert.Equal("2001", f.CreationT.Text)

                   Klicke(f.MainLog, Array.IndexOf(Liste(f), "c.v1.avi"))
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = "c.v1.avi" AndAlso f.Status.Text = "Play")
                   Assert.True(f.MediaPlayer1.Visible)

                   f.EE.PerformClick()
                   f.JustPlay.PerformClick()
                   Assert.Equal(676, f.Height)
               End Sub)
    End Sub

End Class
