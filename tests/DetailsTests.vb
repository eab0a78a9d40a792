Imports ixbeDex

''' <summary>
''' Checks the detail panel for three recordings of one month: one with genuine call records and a
''' note, one whose records are marked not genuine, and one with neither. The call records and the
''' note file are written before ZeigeMonat, so the list is built with them in place.
''' </summary>
Public Class DetailsTests

    <Fact>
    Public Sub SelectingARecordingShowsItsDetailsCallRecordsAndNote()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Einrichten(store)
                   Dim f As Form1 = Starte()
                   Gespraechsdaten(f, store & "2026_11/" & Aufnahmen(0))
                   File.WriteAllText(store & "2026_11/" & Path.ChangeExtension(Aufnahmen(0), "txt"), "call back")
                   Gespraechsdaten(f, store & "2026_11/" & Aufnahmen(1), echt:=False)
                   ZeigeMonat(f)

                   Klicke(f.MainLog, 0)
                   Assert.Equal(" 201 Anna", f.LabCaller.Text)
                   Assert.Equal(" 0301111", f.LabCalled.Text)
                   Assert.Equal(" 05", f.LabTTA.Text)
                   Assert.Equal(" A1", f.LabID.Text)
                   Assert.Equal(" 03.11.2026  09:30", f.CreationT.Text)
                   ' The size is the byte length divided by 1024 with integer division, so a
                   ' 5000-byte file would show "4 kB".
                   Assert.Equal((New FileInfo(store & "2026_11/" & Aufnahmen(0)).Length \ 1024) & " kB", f.FDim.Text)
                   Assert.Equal(1, f.ListView1.Items.Count)
                   Assert.Equal("Line 1", f.ListView1.Items(0).SubItems(1).Text)
                   Assert.Equal(Color.Green, f.LabOriginal.BackColor)
                   Assert.Equal("call back", f.NoteText.Text)

                   Klicke(f.MainLog, 1)
                   Assert.Equal(Color.Red, f.LabMani.BackColor)
                   Assert.Equal(" 202", f.LabCaller.Text)

                   ' Index 2 holds Aufnahmen(2), for which no call records or note were written
                   ' above.
                   Klicke(f.MainLog, 2)
                   Assert.Equal(Aufnahmen(2), f.OrgUrl.Text)
                   Assert.Equal("No note", f.NoteText.Text)
                   Assert.Equal(0, f.ListView1.Items.Count)
                   Assert.Equal(Color.OrangeRed, f.Labunknown.BackColor)
                   Assert.Equal(Color.Gray, f.LabMani.BackColor)
               End Sub)
    End Sub

End Class
