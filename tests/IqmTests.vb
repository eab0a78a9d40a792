Imports ixbeDex

''' <summary>
''' Checks the link to an iQM peer, played by Gegenstelle over TCP, and the recall list of missed
''' calls. The second test checks the screen place that the undocked recall list remembers. Messages
''' sent by the peer are awaited with Erwarte or Pause, because they are shown only as the UI thread
''' works.
''' </summary>
Public Class IqmTests

    <Fact>
    Public Sub MissedCallsFillTheRecallList()
        Spiele(Sub()
                   Using iqm As New Gegenstelle()
                       Einrichten(Ablage(), Sub(k)
                                                k.CN.Text = "77"
                                                k.iSSPort.Text = iqm.Port.ToString()
                                                k.iQMdock.Checked = True
                                            End Sub)
                       Dim f As Form1 = Starte()
                       Assert.True(f.iQMLIst.Visible)
                       ' The first message is the CN value set above, 77. The same value also ends
                       ' the recall commands checked at the end.
                       Assert.Equal("77", iqm.Lies(20000))
                       Assert.Equal("01SendData00", iqm.Lies(10000))

                       iqm.Sende("iQM:700110301234")
                       iqm.Sende("iQM:700120891111")
                       iqm.Sende("iQM:7000001")
                       Erwarte(Function() f.iQMablist.Text = "01")
                       Assert.Equal("01", f.iQMLIst.Tag)

                       f.iQMLIst.PerformClick()
                       Dim liste As RRliste = ixbeDex.My.MyProject.Forms.RRliste
                       Assert.True(liste.Visible)
                       Assert.Equal("70SendRecallList", iqm.Lies())
                       ' Docked, the list opens flush against the main window's right edge, level
                       ' with its top.
                       Assert.Equal(New Point(f.Left + f.Width, f.Top), liste.Location)
                       iqm.Sende("iQM:7000001")
                       iqm.Sende("iQM:7000001")
                       Erwarte(Function() liste.MisCal.Items.Count > 0)
                       ' The pause lets the rest of the list arrive before its count is taken as
                       ' final.
                       Pause(1500)
                       Assert.Equal(20, liste.MisCal.Items.Count)
                       Assert.Equal("0301234", liste.MisCal.Items(0).Text)
                       Assert.Equal("0891111", liste.MisCal.Items(0).SubItems(1).Text)

                       liste.MisCal.FocusedItem = liste.MisCal.Items(0)
                       Rufe(liste, "MisCal_DoubleClick", liste.MisCal, EventArgs.Empty)
                       ' A double-click on the focused entry sends a recall command with its
                       ' number followed by 77. ok01 sends the same command with 72 in place of
                       ' 71.
                       Assert.Equal("71RR070301234" & "77", iqm.Lies())
                       liste.ok01.PerformClick()
                       Assert.Equal("72RR070301234" & "77", iqm.Lies())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub UndockedRecallListOpensAndComesBackAtItsPlace()
        Spiele(Sub()
                   ' First use: no place saved yet.
                   File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "iQMRRliste.txt"))
                   Einrichten(Ablage(), Sub(k) k.iSSPort.Text = "1")
                   Dim f As Form1 = Starte()
                   f.iQMLIst.PerformClick()
                   Dim liste As RRliste = ixbeDex.My.MyProject.Forms.RRliste
                   Assert.True(liste.Visible)
                   liste.Location = New Point(200, 150)
                   f.iQMLIst.PerformClick()
                   Assert.False(liste.Visible)
                   f.iQMLIst.PerformClick()
                   Assert.True(liste.Visible)
                   Pause(1000)
                   Assert.Equal(New Point(200, 150), liste.Location)
               End Sub)
    End Sub

End Class
