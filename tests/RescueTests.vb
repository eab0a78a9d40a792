Imports ixbeDex

''' <summary>
''' Checks rescue mode, which the InstantPlay button toggles. It lists only the current month's
''' recordings, newest first, and the timer tick picks up new files. Pressing the button again
''' restores Ready. The month comes from Now, so the fixed 2026_11 recordings from Ablage must stay
''' out of the list.
''' </summary>
Public Class RescueTests

    <Fact>
    Public Sub RescueModeListsThisMonthNewestFirst()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Dim monat As String = Now.ToString("yyyy_MM")
                   Aufnahme(store & monat & "/" & monat & "_01_0800_201.I.0301_00_R1.wav", 1)
                   Aufnahme(store & monat & "/" & monat & "_02_0800_202.O.0302_00_R2.wav", 1)
                   Einrichten(store)
                   Dim f As Form1 = Starte()
                   ZeigeMonat(f)
                   f.InstantPlay.PerformClick()
                   Assert.Equal("Rescue Mode", f.SysStatus.Text)
                   Assert.True(f.RescUeTimer.Enabled)
                   Assert.False(f.IOin.Visible)
                   ' Only the two current-month files appear, with day 02 before day 01.
                   Assert.Equal({monat & "_02_0800_202.O.0302_00_R2.wav", monat & "_01_0800_201.I.0301_00_R1.wav"}, Liste(f))

                   Aufnahme(store & monat & "/" & monat & "_03_0800_203.I.0303_00_R3.wav", 1)
                   ' Calling the tick handler directly avoids waiting for the timer. The new
                   ' day-03 file heads the list, and LabEintr counts 3.
                   Rufe(f, "RescUeTimer_Tick", f.RescUeTimer, EventArgs.Empty)
                   Assert.Equal(monat & "_03_0800_203.I.0303_00_R3.wav", Liste(f)(0))
                   Assert.Equal("3", f.LabEintr.Text)

                   f.InstantPlay.PerformClick()
                   Assert.Equal("Ready", f.SysStatus.Text)
                   Assert.False(f.RescUeTimer.Enabled)
                   Assert.True(f.IOin.Visible)
               End Sub)
    End Sub

End Class
