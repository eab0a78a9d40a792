Imports ixbeDex

''' <summary>
''' Checks that dragging a header moves its window, for the main form, Konfig and RRliste. It also
''' checks that the logo's message box shows the version, and that answering No to Exit keeps the
''' window. The second test drives the real program under X with xdotool. It drags the window by
''' (40, 30), exits with Yes, and checks that the saved place and user setup are used on the next
''' start.
''' </summary>
Public Class WindowTests

    ''' <summary>Grabs a window's header at (10, 5), moves the mouse and lets the header's handlers move the window.</summary>
    Private Shared Sub Ziehe(ByVal fenster As Form, ByVal kopf As Control, ByVal nach As Point)
        ' The grab point is (10, 5) in header coordinates. The window should end at the mouse
        ' position, minus that point, minus the header's offset. For example, the mouse at (300,
        ' 200) and a header at (0, 0) give (290, 195).
        Dim griff As New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0)
        Rufe(fenster, kopf.Name & "_MouseDown", kopf, griff)
        ' DoEvents lets the cursor move take effect before the MouseMove handler reads the
        ' position. The expected corner uses the position read back, not nach.
        Cursor.Position = nach
        Application.DoEvents()
        Rufe(fenster, kopf.Name & "_MouseMove", kopf, griff)
        Dim ecke As Point = Control.MousePosition
        ecke.Offset(-10 - kopf.Left, -5 - kopf.Top)
        Assert.Equal(ecke, fenster.Location)
    End Sub

    <Fact>
    Public Sub HeadersDragTheirWindowsAndTheLogoTellsAbout()
        Spiele(Sub()
                   Einrichten(Ablage(), Sub(k) k.iSSPort.Text = "1")
                   Dim f As Form1 = Starte()
                   Ziehe(f, f.RHeader, New Point(300, 200))
                   f.GoKonfig.PerformClick()
                   Ziehe(ixbeDex.My.MyProject.Forms.Konfig, ixbeDex.My.MyProject.Forms.Konfig.SetupHeader, New Point(250, 150))
                   Dim liste As RRliste = ixbeDex.My.MyProject.Forms.RRliste
                   liste.Show()
                   Ziehe(liste, liste.Ueberschrift, New Point(200, 100))

                   Dim about As String = ""
                   ' Mono's message box draws its text itself and keeps it in a field.
                   Antworte("OK", Sub(d) about = String.Join(" ", d.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(d)))))
                   Rufe(f, "innoLogo_Click", f.innoLogo, EventArgs.Empty)
                   ' The strings collected from the message box must include the version text.
                   Assert.Contains("Version 10.00", about)

                   Antworte("No")
                   f.ExitBut.PerformClick()
                   ' Answering No to the exit question keeps the form open.
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesThePlaceAndTheUserSetupForTheNextStart()
        Spiele(Sub()
                   Einrichten(Ablage())
                   File.WriteAllLines("PlayerPos.txt", {"100", "50"})
                   Dim programm As Process = StarteProgramm()
                   Try
                       ' The wait ends once the log shows the start. The pause then gives the
                       ' window time to appear before xdotool looks for it by title.
                       Erwarte(Function() File.Exists("iPlay_Sys_Log.txt") AndAlso File.ReadAllText("iPlay_Sys_Log.txt").Contains("Start - UP"), 20000)
                       Pause(1500)
                       ' As a user does: drag the header by 40, 30, then Exit and Yes.
                       Xdotool("search --sync --name ""Voice Recording - Player"" mousemove --window %1 300 10 mousedown 1 mousemove_relative 20 15 mousemove_relative 20 15 mouseup 1")
                       Pause(500)
                       Xdotool("search --name ""Voice Recording - Player"" mousemove --window %1 995 15 click 1")
                       Pause(1500)
                       ' Return answers the exit question with its default button, and the process
                       ' must then end within 15 s.
                       Xdotool("key Return")
                       Assert.True(programm.WaitForExit(15000))
                   Finally
                       If Not programm.HasExited Then programm.Kill()
                   End Try
                   ' The old place (100, 50) plus the drag (40, 30) gives (140, 80). Trim allows
                   ' for padding around the numbers.
                   Assert.Equal({"140", "80"}, File.ReadAllLines("PlayerPos.txt").Select(Function(z) z.Trim()))
                   Assert.Contains("<User_Setup>", File.ReadAllText("iPlayer_User_Setup.xml"))
                   Dim f As Form1 = Starte()
                   Assert.Equal(New Point(140, 80), f.Location)
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs xdotool with the given arguments and waits up to 10 s for it to finish.
    ''' </summary>
    Private Shared Sub Xdotool(ByVal befehl As String)
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", befehl) With {.UseShellExecute = False})
        p.WaitForExit(10000)
    End Sub

End Class
