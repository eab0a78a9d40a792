Imports ixbeDex

''' <summary>
''' Checks note editing with NoteEdit on. An emptied note deletes the .txt beside the recording and
''' new text rewrites it. Writing a note for a recording without call records fails with a status
''' message and leaves the other note untouched.
''' </summary>
Public Class NoteTests

    <Fact>
    Public Sub AnEditedNoteIsWrittenAndAnEmptyOneDeleted()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Einrichten(store, Sub(k) k.NoteEdit.Checked = True)
                   Dim f As Form1 = Starte()
                   Dim monat As String = store & "2026_11/"
                   Gespraechsdaten(f, monat & Aufnahmen(0))
                   Dim notiz As String = monat & Path.ChangeExtension(Aufnahmen(0), "txt")
                   File.WriteAllText(notiz, "call back")
                   ZeigeMonat(f)
                   Assert.True(f.EditNote.Visible)
                   Klicke(f.MainLog, 0)
                   f.NoteText.Text = ""
                   f.EditNote.PerformClick()
                   Assert.False(File.Exists(notiz))
                   f.NoteText.Text = "ring back at 10"
                   f.EditNote.PerformClick()
                   Assert.Equal("ring back at 10", File.ReadAllText(notiz))

                   ' A recording without call records has no note file of its own.
                   Klicke(f.MainLog, 2)
                   f.NoteText.Text = "other"
                   f.EditNote.PerformClick()
                   ' The note of Aufnahmen(0) must keep its text, so the failed write did not land
                   ' on the previously shown note.
                   Assert.Equal("ring back at 10", File.ReadAllText(notiz))
                   Assert.Equal("Error in writing Notes", f.Status.Text)
               End Sub)
    End Sub

End Class
