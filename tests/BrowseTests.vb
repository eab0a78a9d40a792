Imports ixbeDex

''' <summary>
''' Checks how the list of one month's recordings is narrowed: by direction, by the day filter and
''' by the two number filters. It also checks the reversed order, and that the entry count and the
''' empty-list notice follow each change. Each filter is reset before the next one is tried, so
''' every expectation rests on a single filter.
''' </summary>
Public Class BrowseTests

    <Fact>
    Public Sub FiltersListTheMatchingRecordings()
        Spiele(Sub()
                   Einrichten(Ablage())
                   Dim f As Form1 = Starte()
                   ZeigeMonat(f)
                   Assert.Contains("2026_11", f.Period.Items.Cast(Of String)())
                   Assert.Equal(Aufnahmen, Liste(f))
                   Assert.Equal("4", f.LabEintr.Text)

                   f.IOin.PerformClick()
                   Assert.Equal({Aufnahmen(0), Aufnahmen(3)}, Liste(f))
                   f.IOout.PerformClick()
                   Assert.Equal({Aufnahmen(1), Aufnahmen(2)}, Liste(f))
                   f.IOio.PerformClick()

                   f.TagFilter.SelectedItem = "04"
                   Assert.Equal({Aufnahmen(2), Aufnahmen(3)}, Liste(f))
                   f.TagFilter.SelectedIndex = 0

                   f.AFilter.Text = "201"
                   ' The Enter handlers are private, so Rufe calls them by reflection. GetMethod
                   ' matches names case-sensitively, which is why the call below uses the
                   ' lower-case b in bFilter_Enter.
                   Rufe(f, "AFilter_Enter", f.AFilter, New KeyEventArgs(Keys.Enter))
                   Assert.Equal({Aufnahmen(0), Aufnahmen(2)}, Liste(f))
                   f.AFilter.Text = ""
                   f.BFilter.Text = "089"
                   Rufe(f, "bFilter_Enter", f.BFilter, New KeyEventArgs(Keys.Enter))
                   Assert.Equal({Aufnahmen(1)}, Liste(f))
                   f.BFilter.Text = ""

                   f.AbisZ.PerformClick()
                   Assert.Equal(Aufnahmen.Reverse(), Liste(f))
                   Assert.False(f.NoFiles.Visible)

                   f.AFilter.Text = "999"
                   Rufe(f, "AFilter_Enter", f.AFilter, New KeyEventArgs(Keys.Enter))
                   Assert.Empty(Liste(f))
                   Assert.Equal("0", f.LabEintr.Text)
                   Assert.True(f.NoFiles.Visible)
               End Sub)
    End Sub

End Class
