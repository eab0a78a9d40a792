Imports ixbeDex

''' <summary>
''' Start-up checks. Without a saved setup, the window shows, the log records the start, and the
''' status asks for Setup, even if a saved window place exists. With a setup, a user setup and a
''' place, start applies the player name, Ready, the window location, the loop LED and the stored
''' month's list.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWithoutSetupLogsAndAsksForSetup()
        Spiele(Sub()
                   ' A place saved by an earlier exit does not count as a setup.
                   File.WriteAllLines("PlayerPos.txt", {"120", "80"})
                   Dim f As Form1 = Starte()
                   Assert.True(f.Visible)
                   Assert.Contains("Start-up Version", File.ReadAllText("iPlay_Sys_Log.txt"))
                   Assert.Equal("No Setup Data found - run Setup", f.Status.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartAppliesSetupUserSetupAndWindowPlace()
        Spiele(Sub()
                   Einrichten(Ablage())
                   ' Discarding the Konfig form filled by Einrichten makes start read the setup
                   ' from the file.
                   ixbeDex.My.MyProject.Forms.Konfig = Nothing
                   File.WriteAllLines("PlayerPos.txt", {"120", "80"})
                   File.WriteAllText("iPlayer_User_Setup.xml", "<User_Setup><General Show=""ON"" Loop=""ON"" Periode=""2026_11"" /></User_Setup>")
                   Dim f As Form1 = Starte()
                   Assert.Equal("Desk 1", f.RHeader.Text)
                   Assert.Equal("Ready", f.SysStatus.Text)
                   Assert.Equal(New Point(120, 80), f.Location)
                   Assert.Equal(Color.GreenYellow, f.LedLoop.BackColor)
                   ' With Show ON and Periode 2026_11, the month's four recordings are listed in
                   ' Aufnahmen order, without any ZeigeMonat.
                   Assert.Equal(Aufnahmen, Liste(f))
               End Sub)
    End Sub

End Class
