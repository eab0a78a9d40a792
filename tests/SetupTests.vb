Imports ixbeDex

''' <summary>
''' Checks the Konfig setup dialog. ExitSave applies the name, the store path and the
''' delete/copy/cut-out options to the main form, and writes them to iPlayer_Setup.xml. ExitNoSave
''' leaves the file as it is, and a fresh start reads the saved values back. The second test checks
''' that a password, stored encrypted in the store's TMP/SPlayer.xml, guards the dialog, and that a
''' new password needs the old one.
''' </summary>
Public Class SetupTests

    <Fact>
    Public Sub SavedSetupComesBackAndIsApplied()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Dim f As Form1 = Starte()
                   f.GoKonfig.PerformClick()
                   Dim k As Konfig = ixbeDex.My.MyProject.Forms.Konfig
                   Assert.True(k.Visible)
                   k.PlayerName.Text = "Desk 7"
                   ' The folder dialog gets the store path without its trailing slash.
                   k.FolderBrowserDialog1.SelectedPath = store.TrimEnd("/"c)
                   ' The answer is queued before the click that opens the dialog.
                   Antworte("OK")
                   k.SetPlayerPath.PerformClick()
                   Assert.Equal(store.TrimEnd("/"c) & "\", k.PlStorePath.Text)
                   k.FolderBrowserDialog1.SelectedPath = Environment.CurrentDirectory
                   Antworte("OK")
                   k.SetBackup.PerformClick()
                   Assert.Equal(Environment.CurrentDirectory, k.BUPath.Text)
                   ' From here on, store holds the backslash form that later checks compare
                   ' against PlStorePath and StoreRoot.
                   store = k.PlStorePath.Text
                   ' With AlDelete on and AlCopy off, MLdel shows and MLcopy is hidden. AllCutOut
                   ' shows MLauss after the restart.
                   k.AlDelete.Checked = True
                   k.AlCopy.Checked = False
                   k.AllCutOut.Checked = True
                   k.ExitSave.PerformClick()
                   Assert.False(k.Visible)
                   Assert.DoesNotContain("Desk 7", File.ReadAllText("iPlayer_Setup.xml"))
                   Assert.Equal("Desk 7", k.PlayerName.Text)
                   Assert.Equal(store, k.PlStorePath.Text)
                   Assert.Equal("Desk 7", f.RHeader.Text)
                   Assert.False(f.MLcopy.Visible)

                   ' ExitNoSave leaves the file as it is.
                   Dim gespeichert As String = File.ReadAllText("iPlayer_Setup.xml")
                   f.GoKonfig.PerformClick()
                   k.PlayerName.Text = "Desk 8"
                   k.ExitNoSave.PerformClick()
                   Assert.Equal(gespeichert, File.ReadAllText("iPlayer_Setup.xml"))
                   Assert.False(f.MLcopy.Visible)
                   Assert.True(f.MLdel.Visible)

                   ' With both forms set to Nothing, Starte builds new ones that read the saved
                   ' file.
                   ixbeDex.My.MyProject.Forms.Form1 = Nothing
                   ixbeDex.My.MyProject.Forms.Konfig = Nothing
                   f = Starte()
                   k = ixbeDex.My.MyProject.Forms.Konfig
                   Assert.Equal("Desk 7", k.PlayerName.Text)
                   Assert.Equal("Desk 7", f.RHeader.Text)
                   Assert.Equal(store, f.StoreRoot)
                   Assert.True(f.MLdel.Visible)
                   Assert.False(f.MLcopy.Visible)
                   Assert.True(f.MLauss.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayerPasswordGuardsSetup()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   Einrichten(store)
                   Dim f As Form1 = Starte()
                   Directory.CreateDirectory(store & "TMP")
                   ' The S2 attribute holds the password "4711", encrypted with the player's own
                   ' AESver.
                   File.WriteAllText(store & "TMP/SPlayer.xml", "<P><S S2=""" & f.AESver("4711") & """ /></P>")
                   Dim k As Konfig = ixbeDex.My.MyProject.Forms.Konfig
                   f.GoKonfig.PerformClick()
                   Assert.True(f.PWTB.Visible)
                   Assert.False(k.Visible)
                   f.PWTB.Text = "1234"
                   ' Char 13 (Enter) submits the password. A wrong one, "1234", leaves Konfig
                   ' hidden.
                   Rufe(f, "PWTB_KeyPress", f.PWTB, New KeyPressEventArgs(ChrW(13)))
                   Assert.False(k.Visible)
                   f.GoKonfig.PerformClick()
                   f.PWTB.Text = "4711"
                   Rufe(f, "PWTB_KeyPress", f.PWTB, New KeyPressEventArgs(ChrW(13)))
                   Assert.True(k.Visible)

                   ' A changed password needs the old one; a wrong answer saves nothing.
                   Dim gespeichert As String = File.ReadAllText("iPlayer_Setup.xml")
                   k.PlayerName.Text = "Desk 9"
                   k.PlayerPW.Text = "9999"
                   ' The first dialog's text box gets a wrong old password, "0000". The second
                   ' answer is for the message that follows it.
                   Antworte("OK", Sub(d) d.Controls.OfType(Of TextBox)().First().Text = "0000")
                   Antworte("OK")
                   k.ExitSave.PerformClick()
                   Assert.Equal(0, Offen)
                   Assert.Equal(gespeichert, File.ReadAllText("iPlayer_Setup.xml"))

                   ' With the old one the new password is saved, and after a new start it guards Setup.
                   f.GoKonfig.PerformClick()
                   f.PWTB.Text = "4711"
                   Rufe(f, "PWTB_KeyPress", f.PWTB, New KeyPressEventArgs(ChrW(13)))
                   ' This time a single dialog gets the correct old password, so the new one,
                   ' 9999, is saved.
                   Antworte("OK", Sub(d) d.Controls.OfType(Of TextBox)().First().Text = "4711")
                   k.ExitSave.PerformClick()
                   ixbeDex.My.MyProject.Forms.Form1 = Nothing
                   ixbeDex.My.MyProject.Forms.Konfig = Nothing
                   f = Starte()
                   k = ixbeDex.My.MyProject.Forms.Konfig
                   f.GoKonfig.PerformClick()
                   f.PWTB.Text = "9999"
                   ' After the restart, 9999 opens Setup.
                   Rufe(f, "PWTB_KeyPress", f.PWTB, New KeyPressEventArgs(ChrW(13)))
                   Assert.True(k.Visible)
               End Sub)
    End Sub

End Class
