Imports ixbeDex

''' <summary>
''' Checks the three file actions on marked recordings, namely copying, moving and deleting, each
''' with its dialog answered through Antworte, and then checks the action log. The options that
''' enable the actions and the log are set before Starte. The TMP folder is created beforehand
''' because the log is read from there at the end.
''' </summary>
Public Class FileTests

    <Fact>
    Public Sub CopyMoveAndDeleteTheMarkedRecordings()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Directory.CreateDirectory(store & "TMP")
                   Einrichten(store, Sub(k)
                                         k.AlCopy.Checked = True
                                         k.AllCutOut.Checked = True
                                         k.AlDelete.Checked = True
                                         k.RecManLog.Checked = True
                                     End Sub)
                   Dim f As Form1 = Starte()
                   Dim monat As String = store & "2026_11/"
                   ' Call records and a note are written for the first recording, so copy and move
                   ' have an .xml and a .txt to carry along, as the assertions after each action
                   ' show.
                   Gespraechsdaten(f, monat & Aufnahmen(0))
                   File.WriteAllText(monat & Path.ChangeExtension(Aufnahmen(0), "txt"), "note")
                   ZeigeMonat(f)
                   Dim kopie As String = Path.Combine(Environment.CurrentDirectory, "kopie")
                   Directory.CreateDirectory(kopie)

                   f.MLmall.PerformClick()
                   Assert.Equal(4, f.MainLog.SelectedItems.Count)
                   ' The dialog's path is preset, and Antworte queues a click on OK. The Dialoge
                   ' timer performs that click once a modal dialog is visible; without it the
                   ' modal dialog would stay open.
                   f.FolderBrowserDialog1.SelectedPath = kopie
                   Antworte("OK")
                   f.MLcopy.PerformClick()
                   Assert.Equal(4, Directory.GetFiles(kopie, "*.wav").Length)
                   Assert.Equal("note", File.ReadAllText(kopie & "/" & Path.ChangeExtension(Aufnahmen(0), "txt")))
                   Dim xml As String = File.ReadAllText(kopie & "/" & Path.ChangeExtension(Aufnahmen(0), "xml"))
                   Assert.Contains("<obj>Line 1</obj>", xml)
                   Assert.Contains("SecFN=""""", xml)
                   Assert.True(File.Exists(monat & Aufnahmen(0)))

                   Dim ablage2 As String = Path.Combine(Environment.CurrentDirectory, "verschoben")
                   Directory.CreateDirectory(ablage2)
                   Klicke(f.MainLog, 0)
                   f.FolderBrowserDialog1.SelectedPath = ablage2
                   Antworte("OK")
                   f.MLauss.PerformClick()
                   ' All three files of the moved recording must arrive in the new folder and
                   ' leave the month folder, so the list shrinks from four entries to three.
                   Assert.True(File.Exists(ablage2 & "/" & Aufnahmen(0)))
                   Assert.True(File.Exists(ablage2 & "/" & Path.ChangeExtension(Aufnahmen(0), "xml")))
                   Assert.True(File.Exists(ablage2 & "/" & Path.ChangeExtension(Aufnahmen(0), "txt")))
                   Assert.False(File.Exists(monat & Aufnahmen(0)))
                   Assert.Equal(3, Liste(f).Length)

                   ' Aufnahmen(0) was moved away, so index 0 now holds Aufnahmen(1), the file
                   ' checked below.
                   Klicke(f.MainLog, 0)
                   ' The first delete is answered No and must leave the file in place. Only the
                   ' Yes answer queued next removes it.
                   Antworte("No")
                   f.MLdel.PerformClick()
                   Assert.True(File.Exists(monat & Aufnahmen(1)))
                   Antworte("Yes")
                   f.MLdel.PerformClick()
                   Assert.False(File.Exists(monat & Aufnahmen(1)))
                   Assert.Equal(2, Liste(f).Length)

                   Dim log As String = File.ReadAllText(store & "TMP/iREC_Player_Log.txt")
                   Assert.Contains("COPY record", log)
                   Assert.Contains("MOVE record", log)
                   Assert.Contains("DELETE record", log)
               End Sub)
    End Sub

End Class
