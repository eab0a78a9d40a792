Imports ixbeDex

Public Class J14NoteTests

    <Fact>
    Public Sub AnEditedNoteIsWrittenAndAnEmptyOneDeleted()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Einrichten(store, Sub(k) k.NoteEdit.Checked = True)
                   Dim f As Form1 = Starte()
                   Dim monat As String = store & "2026_11/"
                   Gespraechsdaten(f, monat & Aufnahmen(0))
                   ZeigeMonat(f)
                   Assert.True(f.EditNote.Visible)
                   Klicke(f.MainLog, 0)
                   f.NoteText.Text = "ring back at 10"
                   f.EditNote.PerformClick()
                   Dim notiz As String = monat & Path.ChangeExtension(Aufnahmen(0), "txt")
                   Assert.Equal("ring back at 10", File.ReadAllText(notiz))
                   f.NoteText.Text = ""
                   f.EditNote.PerformClick()
                   Assert.False(File.Exists(notiz))
               End Sub)
    End Sub

End Class
