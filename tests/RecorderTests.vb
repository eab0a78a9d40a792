Imports ixbeDex

''' <summary>
''' Checks the player's link to a local TCP peer that plays the recorder. After start the player
''' sends its name and then "Player:KA" lines. The recorder's "iREC:" status lines set the LEDs, the
''' channel field and the error tooltip, and its "TRAC" and "STOP" lines drive playback. The second
''' test runs the real program as its own process and takes away both the recorder peer and the iQM
''' peer. It then checks that the program keeps running and links up again to new peers on the same
''' ports. Both tests first save the setup through Einrichten, before anything starts.
''' </summary>
Public Class RecorderTests

    <Fact>
    Public Sub RecorderLinkReportsAndIsObeyed()
        Spiele(Sub()
                   Using recorder As New Gegenstelle()
                       ' Twenty-second recordings outlast the 1.5 s pause below, so a track can
                       ' still be playing when the next one arrives.
                       Einrichten(Ablage(20), Sub(k)
                                                  k.RECIPadr.Text = "127.0.0.1"
                                                  ' The peer listens on loopback at a port the OS
                                                  ' picked, and that port goes into the setup.
                                                  k.RECPort.Text = recorder.Port.ToString()
                                              End Sub)
                       Dim f As Form1 = Starte()
                       Assert.True(f.RECstatus.Visible)
                       ' Lies waits up to 15 s. The first line the player sends is the player name
                       ' that Einrichten saved.
                       Assert.Equal("Desk 1", recorder.Lies())
                       Assert.Equal("Player:KA", recorder.Lies())
                       Assert.Equal(Color.GreenYellow, f.REClink.BackColor)

                       ' The two characters after "TN" appear in ChinRec, and the status LED turns
                       ' green.
                       recorder.Sende("iREC:00TN05")
                       Erwarte(Function() f.RECstatus.BackColor = Color.GreenYellow AndAlso f.ChinRec.Text = "05")
                       ' A one-digit value is shown padded to two digits ("3" becomes "03"). The
                       ' player answers with "Player:ER", and Lies drops the "Player:KA" lines
                       ' that arrive in between.
                       recorder.Sende("iREC:00TE3")
                       Assert.Equal("Player:ER", recorder.Lies(ohne:="Player:KA"))
                       Assert.Equal(Color.Red, f.RECstatus.BackColor)
                       Assert.Equal("03", f.ChinRec.Text)
                       ' The text after "iREC:01" becomes the RecRST tooltip, with "Last error: "
                       ' in front of it.
                       recorder.Sende("iREC:01disk full")
                       Erwarte(Function() f.ToolTip1.GetToolTip(f.RecRST) = "Last error: disk full")
                       f.RecRST.PerformClick()
                       Assert.Equal("Player:AR", recorder.Lies(ohne:="Player:KA"))

                       ' A track sent while another plays is loaded and plays.
                       recorder.Sende("TRAC Desk 1!" & Aufnahmen(1))
                       Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(1))
                       recorder.Sende("TRAC Desk 1!" & Aufnahmen(2))
                       Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(2))
                       ' After 1.5 s the second track must still be playing.
                       Pause(1500)
                       Assert.Equal("Play", f.Status.Text)
                       Assert.True(f.PlayRC.Visible)
                       recorder.Sende("STOP")
                       Erwarte(Function() f.Status.Text = "Stop")

                       ' An iQM server that can't be reached leaves the recorder link alone.
                       Rufe(f, "iQMConnect")
                       ' PingBoolean must still be True after the failed iQM attempt.
                       Assert.True(f.PingBoolean)
                       ' A link the recorder closes turns the LED red, set on the UI thread.
                       Dim fremd As Boolean = False
                       ' InvokeRequired is True only off the thread that created the control.
                       ' Or-ing it in keeps any single off-thread change recorded.
                       AddHandler f.REClink.BackColorChanged, Sub() fremd = fremd Or f.REClink.InvokeRequired
                       ' Dispose closes the accepted connection, so the player sees its link end.
                       recorder.Dispose()
                       Erwarte(Function() f.REClink.BackColor = Color.Red)
                       Assert.False(fremd)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheProgramOutlivesLostLinksAndReconnects()
        Spiele(Sub()
                   ' These peers are not in a Using block because they are disposed partway
                   ' through and replaced by new ones on the same ports.
                   Dim recorder As New Gegenstelle()
                   Dim iqm As New Gegenstelle()
                   Einrichten(Ablage(), Sub(k)
                                            k.RECIPadr.Text = "127.0.0.1"
                                            k.RECPort.Text = recorder.Port.ToString()
                                            ' The iQM peer expects this CN value as the first line
                                            ' it receives.
                                            k.CN.Text = "77"
                                            k.iSSPort.Text = iqm.Port.ToString()
                                        End Sub)
                   ' Only the started program links up, not the window that the save made here.
                   ixbeDex.My.MyProject.Forms.Form1 = Nothing
                   Dim programm As Process = StarteProgramm()
                   Try
                       ' The longer timeouts leave time for the separate process to start.
                       Assert.Equal("Desk 1", recorder.Lies(20000))
                       Assert.Equal("77", iqm.Lies(20000))
                       recorder.Dispose()
                       iqm.Dispose()
                       ' WaitForExit returning False means the program is still running 20 s after
                       ' losing both peers.
                       Assert.False(programm.WaitForExit(20000))
                       ' The new peers bind the old ports, so only a reconnect by the program can
                       ' reach them.
                       Using recorder2 As New Gegenstelle(recorder.Port), iqm2 As New Gegenstelle(iqm.Port)
                           Assert.Equal("Desk 1", recorder2.Lies(30000))
                           Assert.Equal("77", iqm2.Lies(30000))
                       End Using
                       Assert.False(programm.HasExited)
                   Finally
                       ' Killing the process here keeps a failed assertion from leaving it
                       ' running.
                       If Not programm.HasExited Then programm.Kill()
                   End Try
               End Sub)
    End Sub

End Class
