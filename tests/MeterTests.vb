Imports ixbeDex

''' <summary>
''' Checks the level meters while a recording with left level 0.6 and right level 0.2 plays. The
''' meters are read first with the doubling that start-up switches on, then after ButX2 turns it
''' off, and finally after Stop.
''' </summary>
Public Class MeterTests

    <Fact>
    Public Sub MetersFollowTheLevelsAndDouble()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Aufnahme(store & "2026_11/2026_11_05_0800_203.I.0305555_01_L1.wav", 20, links:=0.6, rechts:=0.2)
                   Einrichten(store)
                   Dim f As Form1 = Starte()
                   ZeigeMonat(f)
                   Klicke(f.MainLog, 4)
                   f.ButPlay.PerformClick()
                   ' Start-up switches the doubling on: 0.6 gives 120, over the top.
                   Erwarte(Function() f.VerticalProgressBAR2.Value = 100 AndAlso f.Peak2.BackColor = Color.Red)
                   Assert.Equal(100, f.VerticalProgressBAR1.Value)
                   Assert.InRange(f.OverFlowBar.Value, 20, 24)
                   ' Right level 0.2 doubled gives 40 here, and 20 once ButX2 has switched the
                   ' doubling off below; each reading is checked within two points.
                   Assert.InRange(f.VerticalProgressBAR3.Value, 38, 42)
                   f.ButX2.PerformClick()
                   Assert.Equal(Color.Gray, f.x22.BackColor)
                   ' Undoubled, 0.6 reads 60 and no longer reaches the top, so Peak2 is expected
                   ' to turn back to black.
                   Erwarte(Function() f.VerticalProgressBAR2.Value >= 58 AndAlso f.VerticalProgressBAR2.Value <= 62 AndAlso f.Peak2.BackColor = Color.Black)
                   Assert.InRange(f.VerticalProgressBAR3.Value, 18, 22)
                   f.ButStop.PerformClick()
                   Assert.Equal(1, f.VerticalProgressBAR1.Value)
               End Sub)
    End Sub

End Class
