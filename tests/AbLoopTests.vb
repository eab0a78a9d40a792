Imports ixbeDex

Public Class AbLoopTests

    <Fact>
    Public Sub PlaybackJumpsBackFromBToA()
        Spiele(Sub()
                   Dim f As Form1 = Waehle(0, 20)
                   f.ButPlay.PerformClick()
                   ' Waits until the position bar's Maximum reaches the 20-second clip length, so
                   ' that the values 2 and 4 set below fall inside its range.
                   Erwarte(Function() f.RecPosition2.Maximum = 20)
                   f.RecPosition2.Value = 2
                   f.Slidepos()
                   f.AussB1.PerformClick()
                   Assert.Equal("00:02", f.AussA.Text)
                   f.RecPosition2.Value = 4
                   f.Slidepos()
                   f.AussB2.PerformClick()
                   Assert.Equal("00:04", f.AussB.Text)
                   f.AussLoop.PerformClick()
                   Assert.Equal(Color.GreenYellow, f.AussLed.BackColor)
                   ' Turning the loop on puts the playback position back at A, which is 2 seconds.
                   Assert.InRange(f.MediaPlayer1.Ctlcontrols.currentPosition, 2, 3)
                   Dim hoechste As Double = 0
                   Dim zurueck As Boolean = False
                   ' The condition always returns False, so this runs the full 4000. Meanwhile it
                   ' records the highest position seen and flags any drop of more than a second
                   ' below that, which is the jump from B back to A.
                   Warte(Function()
                             Dim p As Double = f.MediaPlayer1.Ctlcontrols.currentPosition
                             If p < hoechste - 1 Then zurueck = True
                             hoechste = Math.Max(hoechste, p)
                             Return False
                         End Function, 4000)
                   Assert.True(zurueck)
                   ' A highest position between 3.4 and 5 shows that playback came near B (4
                   ' seconds) but never ran on past it.
                   Assert.InRange(hoechste, 3.4, 5)

                   ' AussPin clears both marks and switches the loop LED off.
                   f.AussPin.PerformClick()
                   Assert.Equal("--:--", f.AussA.Text)
                   Assert.Equal("--:--", f.AussB.Text)
                   Assert.Equal(Color.Gray, f.AussLed.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub AussLoopSetsAThenBThenSwitches()
        Spiele(Sub()
                   Dim f As Form1 = Waehle(0, 20)
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.RecPosition2.Maximum = 20)
                   ' 125 Mod 20 is 5, so the first click sets A to "00:05".
                   f.RecPosition2.Value = 125 Mod 20
                   f.AussLoop.PerformClick()
                   Assert.Equal("00:05", f.AussA.Text)
                   ' The position is still 5, equal to A, so this click leaves B unset.
                   f.AussLoop.PerformClick()
                   Assert.Equal("--:--", f.AussB.Text)
                   f.RecPosition2.Value = 9
                   f.AussLoop.PerformClick()
                   Assert.Equal("00:09", f.AussB.Text)
                   ' The fourth click switches the loop on (GreenYellow), and the fifth switches
                   ' it off again (Gray).
                   f.AussLoop.PerformClick()
                   Assert.Equal(Color.GreenYellow, f.AussLed.BackColor)
                   f.AussLoop.PerformClick()
                   Assert.Equal(Color.Gray, f.AussLed.BackColor)
               End Sub)
    End Sub

End Class
