Imports ixbeDex

''' <summary>
''' Checks the volume, balance and mute controls, the Button3 toggle, and My Volume. My Volume is
''' written to iPlayer_User_Setup.xml and applied again on the next start. Scroll handlers are
''' called by hand because a TrackBar raises Scroll only on user moves, not when Value is set in
''' code.
''' </summary>
Public Class VolumeTests

    <Fact>
    Public Sub VolumeBalanceMuteAndMyVolume()
        Spiele(Sub()
                   Einrichten(Ablage())
                   Dim f As Form1 = Starte()
                   f.Volsumme2.Value = 80
                   Rufe(f, "Volsumme2_Scroll", f.Volsumme2, EventArgs.Empty)
                   Assert.Equal(80, f.MediaPlayer1.settings.volume)
                   ' VolVal shows the volume minus 100, so 80 shows as "-20".
                   Assert.Equal("-20", f.VolVal.Text)

                   f.LeftVolume2.Value = 20
                   Rufe(f, "LeftVolume2_Scroll", f.LeftVolume2, EventArgs.Empty)
                   ' With the left slider at 20, balance is 60 and leftVal shows "-60".
                   Assert.Equal(60, f.MediaPlayer1.settings.balance)
                   Assert.Equal("-60", f.leftVal.Text)
                   f.RightVolume2.Value = 40
                   Rufe(f, "RightVolume2_Scroll", f.RightVolume2, EventArgs.Empty)
                   ' Moving the right slider puts the left one back to 50, so only one side is
                   ' lowered at a time.
                   Assert.Equal(50, f.LeftVolume2.Value)
                   Assert.Equal(-20, f.MediaPlayer1.settings.balance)
                   Assert.Equal("-20", f.RightVal.Text)

                   f.ButMute.PerformClick()
                   Assert.True(f.MediaPlayer1.settings.mute)
                   Assert.Equal("Mute", f.VolVal.Text)
                   f.ButMute.PerformClick()
                   Assert.False(f.MediaPlayer1.settings.mute)
                   ' Unmuting brings back the volume text shown before muting.
                   Assert.Equal("-20", f.VolVal.Text)

                   f.Button3.PerformClick()
                   Assert.Equal(100, f.Volsumme2.Value)
                   Assert.Equal("100", f.VolVal.Text)
                   Assert.Equal(100, f.MediaPlayer1.settings.volume)
                   Assert.Equal(0, f.MediaPlayer1.settings.balance)
                   Assert.Equal("0", f.RightVal.Text)
                   f.Button3.PerformClick()
                   Assert.Equal(80, f.Volsumme2.Value)
                   Assert.Equal(40, f.RightVolume2.Value)
                   Assert.Equal(-20, f.MediaPlayer1.settings.balance)
                   Assert.Equal("-20", f.RightVal.Text)

                   f.SetMyVol.PerformClick()
                   Assert.Equal(Color.GreenYellow, f.LedMyV.BackColor)
                   ' SetMyVol writes the current volume as MyVolVal and lights LedMyV. Any later
                   ' change turns the LED grey.
                   Assert.Contains("MyVolVal=""80""", File.ReadAllText("iPlayer_User_Setup.xml"))
                   f.Volsumme2.Value = 30
                   Rufe(f, "Volsumme2_Scroll", f.Volsumme2, EventArgs.Empty)
                   Assert.Equal(Color.Gray, f.LedMyV.BackColor)
                   f.MyVol.PerformClick()
                   ' MyVol brings back both the stored volume and the balance.
                   Assert.Equal(80, f.Volsumme2.Value)
                   Assert.Equal(40, f.RightVolume2.Value)
                   Assert.Equal(80, f.MediaPlayer1.settings.volume)
                   Assert.Equal("-20", f.VolVal.Text)

                   ixbeDex.My.MyProject.Forms.Form1 = Nothing
                   ' A fresh form applies the stored My Volume at start: volume 80 and balance
                   ' -20.
                   f = Starte()
                   Assert.Equal(80, f.Volsumme2.Value)
                   Assert.Equal(80, f.MediaPlayer1.settings.volume)
                   Assert.Equal(-20, f.MediaPlayer1.settings.balance)
                   Assert.Equal("-20", f.RightVal.Text)
                   Assert.Equal(Color.GreenYellow, f.LedMyV.BackColor)
               End Sub)
    End Sub

End Class
