Imports ixbeDex

Public Class J01StartTests

    <Fact>
    Public Sub StartWithoutSetupLogsAndAsksForSetup()
        Spiele(Sub()
                   Dim f As Form1 = Starte()
                   Assert.True(f.Visible)
                   Assert.Contains("Start-up Version", File.ReadAllText("iPlay_Sys_Log.txt"))
                   Assert.Equal("No Setup Data found - run Setup", f.Status.Text)
               End Sub)
    End Sub

End Class
