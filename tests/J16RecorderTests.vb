Imports ixbeDex

Public Class J16RecorderTests

    <Fact>
    Public Sub RecorderLinkReportsAndIsObeyed()
        Spiele(Sub()
                   Using recorder As New Gegenstelle()
                       Einrichten(Ablage(20), Sub(k)
                                                  k.RECIPadr.Text = "127.0.0.1"
                                                  k.RECPort.Text = recorder.Port.ToString()
                                              End Sub)
                       Dim f As Form1 = Starte()
                       Assert.True(f.RECstatus.Visible)
                       Assert.Equal("Desk 1", recorder.Lies())
                       Assert.Equal("Player:KA", recorder.Lies())
                       Assert.Equal(Color.GreenYellow, f.REClink.BackColor)

                       recorder.Sende("iREC:00TN05")
                       Erwarte(Function() f.RECstatus.BackColor = Color.GreenYellow AndAlso f.ChinRec.Text = "05")
                       recorder.Sende("iREC:00TE3")
                       Assert.Equal("Player:ER", recorder.Lies(ohne:="Player:KA"))
                       Assert.Equal(Color.Red, f.RECstatus.BackColor)
                       Assert.Equal("03", f.ChinRec.Text)
                       recorder.Sende("iREC:01disk full")
                       Erwarte(Function() f.ToolTip1.GetToolTip(f.RecRST) = "Last error: disk full")
                       f.RecRST.PerformClick()
                       Assert.Equal("Player:AR", recorder.Lies(ohne:="Player:KA"))

                       recorder.Sende("TRAC Desk 1!" & Aufnahmen(2))
                       Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(2))
                       Assert.True(f.PlayRC.Visible)
                       recorder.Sende("STOP")
                       Erwarte(Function() f.Status.Text = "Stop")
                   End Using
               End Sub)
    End Sub

End Class
