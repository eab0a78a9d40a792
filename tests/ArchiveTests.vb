Imports ixbeDex

''' <summary>
''' Checks the backup archive view. Recordings placed in the backup folder named in the settings are
''' listed by year, narrowed by month and played, and the view then switches back to the normal
''' store. The recordings are written before Einrichten and Starte, so they already exist when the
''' form loads.
''' </summary>
Public Class ArchiveTests

    <Fact>
    Public Sub BackupRecordingsAreListedByYearAndMonthAndPlayed()
        Spiele(Sub()
                   Dim backup As String = Path.Combine(Environment.CurrentDirectory, "backup")
                   Aufnahme(backup & "/2025_10_01_0800_201.I.0301_00_B1.wav", 20)
                   Aufnahme(backup & "/2025_11_02_0900_202.O.0302_00_B2.wav", 20)
                   ' This 2024 file shares month 11 with the second file, so only the year choice
                   ' below keeps it out of both lists.
                   Aufnahme(backup & "/2024_11_02_0900_202.O.0302_00_B0.wav", 20)
                   Dim store As String = Ablage()
                   Einrichten(store, Sub(k)
                                         k.AllowBackup.Checked = True
                                         k.BUPath.Text = backup
                                     End Sub)
                   Dim f As Form1 = Starte()
                   Assert.True(f.Archiv.Visible)
                   f.Archiv.PerformClick()
                   Assert.True(f.S_Monat.Visible)
                   f.Period.SelectedItem = "2025"
                   Assert.Equal({"2025_10_01_0800_201.I.0301_00_B1.wav", "2025_11_02_0900_202.O.0302_00_B2.wav"}, Liste(f))
                   f.S_Monat.SelectedItem = "11"
                   f.ShowDir.PerformClick()
                   Assert.Equal({"2025_11_02_0900_202.O.0302_00_B2.wav"}, Liste(f))

                   Klicke(f.MainLog, 0)
                   f.ButPlay.PerformClick()
                   Erwarte(Function() f.Status.Text = "Play" AndAlso f.LabMaxDur2.Text = "00:00:20")
                   f.EE.PerformClick()

                   ' A second click on Archiv leaves the backup view. The period list then holds
                   ' the store's year_month folder names instead of the bare years used above.
                   f.Archiv.PerformClick()
                   Assert.False(f.S_Monat.Visible)
                   Assert.Equal(store, f.StoreRoot)
                   Assert.Contains("2026_11", f.Period.Items.Cast(Of String)())
               End Sub)
    End Sub

End Class
