Imports ixbeDex

''' <summary>
''' Checks the player's transport: a looping playlist of marked recordings, pause, next and
''' previous, pinning, replay after a recording ends by itself, winding and the countdown display.
''' The recordings from Ablage last two seconds, as the duration checks show. Erwarte's default wait
''' of 5 seconds therefore covers whole recordings.
''' </summary>
Public Class PlaybackTests

    <Fact>
    Public Sub SelectedRecordingsPlayOneAfterTheOtherWithLooping()
        Spiele(Sub()
                   Einrichten(Ablage())
                   Dim f As Form1 = Starte()
                   ZeigeMonat(f)
                   f.Looping.PerformClick()
                   f.BeepButt.PerformClick()
                   Klicke(f.MainLog, 0)
                   ' SetSelected adds the second recording to the selection made by Klicke, giving
                   ' the two-entry playlist counted below.
                   f.MainLog.SetSelected(1, True)
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(0) AndAlso f.LedPlay.BackColor = Color.GreenYellow)
                   Assert.Equal("02", f.PlistCnt.Text)
                   Assert.Equal("00:00:02", f.LabMaxDur2.Text)
                   Assert.Equal(2, f.RecPosition2.Maximum)
                   ' The position trackbar counts whole seconds: one second in, it reads 1 and the
                   ' seconds field reads 01.
                   Erwarte(Function() f.RecPosition2.Value = 1 AndAlso f.Psec.Text = "01")
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(1) AndAlso f.LedPlay.BackColor = Color.GreenYellow)
                   Assert.Equal("02", f.RecCNT.Text)
                   ' Looping brings the first recording back after the second ends. The longer
                   ' wait covers the rest of the second recording and the switch back.
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(0), 6000)

                   f.Pause.PerformClick()
                   Erwarte(Function() f.Status.Text = "Paused")
                   Assert.Equal(Color.GreenYellow, f.LedPause.BackColor)
                   f.Pause.PerformClick()
                   Erwarte(Function() f.Status.Text = "Play")

                   ' Next and Prev with Looping on; the pinned recording stays loaded.
                   f.NextRecord.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(1) AndAlso f.Status.Text = "Play")
                   f.PrevRecord.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(0) AndAlso f.Status.Text = "Play")
                   f.NextRecord.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(1) AndAlso f.Status.Text = "Play")
                   f.PInning.PerformClick()
                   ' Pinning keeps only the recording now playing marked. The playlist counter
                   ' therefore drops to 01, and the same recording stays loaded.
                   Assert.Equal({1}, f.MainLog.SelectedIndices.Cast(Of Integer)())
                   Assert.Equal("01", f.RecCNT.Text)
                   Pause(1500)
                   Assert.Equal(Aufnahmen(1), f.OrgUrl.Text)

                   ' One press plays again after a recording ended by itself.
                   f.Looping.PerformClick()
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.Status.Text = "Play")
                   Erwarte(Function() f.Status.Text = "Stop")
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(1))

                   f.EE.PerformClick()
                   Assert.Equal("", f.OrgUrl.Text)
                   Assert.Equal("--", f.RecCNT.Text)
                   Assert.Equal("--:--:--", f.LabMaxDur2.Text)
                   Assert.Equal(Color.GreenYellow, f.LedEject.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub StopWindAndCountDown()
        Spiele(Sub()
                   Dim f As Form1 = Waehle(2, 20)
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.LabMaxDur2.Text = "00:00:20")
                   f.ButFF.PerformClick()
                   f.ButFF.PerformClick()
                   ' Two ButFF steps of about two seconds each give 4 seconds, and one ButREV step
                   ' goes back to about 2. Each range allows 1.5 seconds for playback running on.
                   Assert.InRange(f.MediaPlayer1.Ctlcontrols.currentPosition, 4, 5.5)
                   f.ButREV.PerformClick()
                   Assert.InRange(f.MediaPlayer1.Ctlcontrols.currentPosition, 2, 3.5)
                   f.CNTdir.PerformClick()
                   ' With the count reversed, the display shows the time left: a 20-second
                   ' recording at about 3 to 4 seconds leaves 16 or more.
                   Erwarte(Function() f.Psign.Text = "-" AndAlso Val(f.Psec.Text) >= 16)
                   f.ButStop.PerformClick()
                   Erwarte(Function() f.Status.Text = "Stop")
                   Assert.Equal(0, f.RecPosition2.Value)
                   Assert.Equal("00", f.Psec.Text)
                   Assert.Equal(Color.GreenYellow, f.LedStop.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub NextAndPreviousRecord()
        Spiele(Sub()
                   ' Waehle is given index 1, so playback starts at Aufnahmen(1), which leaves one
                   ' recording on each side for Next and Prev.
                   Dim f As Form1 = Waehle(1, 20)
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(1) AndAlso f.Status.Text = "Play")
                   f.NextRecord.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(2) AndAlso f.Status.Text = "Play")
                   f.PrevRecord.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(1) AndAlso f.Status.Text = "Play")
                   f.PrevRecord.PerformClick()
                   Erwarte(Function() f.OrgUrl.Text = Aufnahmen(0) AndAlso f.Status.Text = "Play")
               End Sub)
    End Sub

End Class
