Imports System.Net.Sockets
Imports ixbeDex

Public Class RemoteControlTests

    <Fact>
    Public Sub ClientLinesDriveThePlayer()
        Spiele(Sub()
                   ' Binding to port 0 and stopping right away yields a port that was free a
                   ' moment ago, for the player's RC listener.
                   Dim frei As New TcpListener(System.Net.IPAddress.Loopback, 0)
                   frei.Start()
                   Dim port As Integer = CType(frei.LocalEndpoint, System.Net.IPEndPoint).Port
                   frei.Stop()
                   Using recorder As New Gegenstelle()
                       Einrichten(Ablage(20), Sub(k)
                                                  k.RCport.Text = port.ToString()
                                                  k.RECIPadr.Text = "127.0.0.1"
                                                  k.RECPort.Text = recorder.Port.ToString()
                                              End Sub)
                       Dim f As Form1 = Starte()
                       Assert.True(f.LabRC.Visible)
                       ' OwnTCP must hold text that parses as an IP address.
                       Assert.True(Net.IPAddress.TryParse(ixbeDex.My.MyProject.Forms.Konfig.OwnTCP.Text, Nothing))
                       Assert.Equal("Desk 1", recorder.Lies())
                       ZeigeMonat(f)
                       Klicke(f.MainLog, 1)
                       Dim client As New TcpClient()
                       ' A refused connect is swallowed and reported as not connected until the
                       ' player's listener accepts.
                       Erwarte(Function()
                                   Try
                                       client.Connect("127.0.0.1", port)
                                   Catch
                                   End Try
                                   Return client.Connected
                               End Function)
                       ' AutoFlush sends each command line at once.
                       Using w As New StreamWriter(client.GetStream()) With {.AutoFlush = True}
                           w.WriteLine("PLAY 1")
                           w.WriteLine("IPLPLAY")
                           Pause(300)
                           ' JobBuffer is still empty after 300 ms, so neither line above was
                           ' taken as a command.
                           Assert.Equal(0, f.JobBuffer.Items.Count)
                           w.WriteLine("IPLPLAY 1")
                           Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(1))
                           w.WriteLine("IPLTRAC_" & Aufnahmen(3) & " 1")
                           Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(3))
                           w.WriteLine("IPLTRAC_" & Aufnahmen(2) & " 1")
                           Erwarte(Function() f.Status.Text = "Play" AndAlso f.OrgUrl.Text = Aufnahmen(2))
                           w.WriteLine("IPLSTOP 1")
                           Erwarte(Function() f.Status.Text = "Stop")
                           w.WriteLine("IPLEJEC 1")
                           ' Eject also resets the max-duration label to "--:--:--".
                           Erwarte(Function() f.Status.Text = "Eject" AndAlso f.LabMaxDur2.Text = "--:--:--")
                       End Using

                       ' The RC client has left; the recorder link stays up.
                       client.Close()
                       Pause(1000)
                       ' The next line the recorder gets is again "Player:KA", so the player still
                       ' talks to it.
                       Assert.Equal("Player:KA", recorder.Lies())
                       Assert.Equal(Color.GreenYellow, f.REClink.BackColor)
                   End Using
               End Sub)
    End Sub

End Class
