Imports ixbeDex

''' <summary>
''' Checks the dictation window as a second control surface for the player. It also checks
''' transcription mode, looking at the pause point and the channel indicators on a recording made
''' with separate left and right levels for its two halves.
''' </summary>
Public Class DictationTests

    <Fact>
    Public Sub DictationWindowDrivesThePlayer()
        Spiele(Sub()
                   Dim f As Form1 = Waehle(0, 20)
                   f.ButDic.PerformClick()
                   Dim d As Dictate = ixbeDex.My.MyProject.Forms.Dictate
                   Assert.True(d.Visible)
                   Assert.Equal(Color.GreenYellow, f.LedCon.BackColor)
                   d.ButPlay.PerformClick()
                   Erwarte(Function() f.Status.Text = "Play" AndAlso d.ButPlay.Text = "PAUSE")
                   d.ButFF.PerformClick()
                   ' One ButFF step is expected to move about two seconds forward. The upper bound
                   ' leaves room for playback running on meanwhile.
                   Assert.InRange(f.MediaPlayer1.Ctlcontrols.currentPosition, 2, 3.5)
                   d.TrackBar2.Value = 12
                   ' Setting TrackBar.Value in code does not raise Scroll, which fires only on
                   ' user input. The handler is therefore called directly to move the player.
                   Rufe(d, "TrackBar2_Scroll", d.TrackBar2, EventArgs.Empty)
                   Assert.Equal(12, f.RecPosition2.Value)
                   Assert.InRange(f.MediaPlayer1.Ctlcontrols.currentPosition, 12, 13)
                   d.ButPlay.PerformClick()
                   Erwarte(Function() f.Status.Text = "Paused")
                   f.ButDic.PerformClick()
                   Assert.False(d.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TranscriptionPausesWhenTheOtherChannelSpeaks()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Aufnahme(store & "2026_11/2026_11_05_0800_203.I.0305555_01_T1.wav", 4, links:=0.5, rechts:=0, links2:=0, rechts2:=0.5)
                   Einrichten(store)
                   Dim f As Form1 = Starte()
                   ZeigeMonat(f)
                   ' Index 4 is the recording added above, listed after the four recordings that
                   ' Ablage provides.
                   Klicke(f.MainLog, 4)
                   f.Button1.PerformClick()
                   Dim d As Dictate = ixbeDex.My.MyProject.Forms.Dictate
                   Assert.True(d.Visible AndAlso f.TransSW.Visible)
                   Assert.Equal(Color.GreenYellow, f.LedDic.BackColor)
                   d.TrackBar1.Value = 60
                   ' As with TrackBar2, assigning Value raises no Scroll event, so the handler is
                   ' invoked to pass the value on to the progress bar.
                   Rufe(d, "TrackBar1_Scroll", d.TrackBar1, EventArgs.Empty)
                   Assert.Equal(60, f.TransProgressBAR.Value)
                   f.ButPlay.PerformClick()
                   Erwarte(Function() d.LC.BackColor = Color.GreenYellow)
                   Assert.NotEqual(Color.GreenYellow, d.RC.BackColor)
                   Erwarte(Function() d.RC.BackColor = Color.GreenYellow AndAlso f.Status.Text = "Paused")
                   Assert.Equal(Color.Gray, d.LC.BackColor)
                   ' With 4 as the length given to Aufnahme, playback is expected to stop near the
                   ' middle, between 2 and 2.5 seconds.
                   Assert.InRange(f.MediaPlayer1.Ctlcontrols.currentPosition, 2, 2.5)

                   ' A second transcription lights only the active channel.
                   f.Button1.PerformClick()
                   f.Button1.PerformClick()
                   f.ButStop.PerformClick()
                   f.ButPlay.PerformClick()
                   Erwarte(Function() d.LC.BackColor = Color.GreenYellow)
                   Assert.Equal(Color.Gray, d.RC.BackColor)
               End Sub)
    End Sub

End Class
