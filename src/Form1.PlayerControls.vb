' Code-behind for the record player window: deleting selected recordings, the play, pause and
' eject transport, mute and balance, an A/B loop, and the instant-play mode that keeps re-listing
' the current month's folder on a timer. The form's fields and control properties hold the shared
' state. inPlay, inPause, SperrSuche, DoAussLoop and JustPlayer are flags, and the LED BackColor
' values act as status (LedEject GreenYellow means no record is loaded). RecCNT, PlistCnt and
' Playlist(0) carry the playlist counters as text. PressPlay locks the browse controls through
' SperreSuche, and PressEE releases them through EnableSuche followed by EjectDev.
#Region " Imports "

Imports System
Imports System.IO
Imports Microsoft.Win32 'needed for the Registry
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.Xml
Imports System.DirectoryServices
Imports System.DirectoryServices.ActiveDirectory

#End Region

#Region "BlueBox"
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " V 3 3+"

    ''' <summary>
    ''' Deletes every selected file in MainLog together with its matching .xml and .txt files, then
    ''' rebuilds the list. It stops as soon as a record is loaded. When the log option is on, each
    ''' deletion is appended to the player log through file channel 1.
    ''' </summary>
    Private Sub deleterecords()
        Try
            ' With nothing selected the method returns before asking for confirmation.
            If MainLog.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            Dim LRep As MsgBoxResult ' LRep - Löschreport

            LRep = MsgBox("All selected records will be deleted! Are you Shure?", MsgBoxStyle.YesNo, "WARNING!")

            If LRep = MsgBoxResult.Yes Then
                Dim CIndex As Integer
                Dim DelFile As String = ""

                Dim ix As Integer

                If Konfig.RecManLog.Checked = True Then
                    ' Channel 1 is closed first so that FileOpen does not fail when an earlier run
                    ' left it open.
                    FileClose(1)
                    FileOpen(1, StoreRoot & "TMP\iREC_Player_Log.txt", OpenMode.Append)
                End If

                ' The loop reads SelectedItems(ix - 1) while files disappear from disk; the list
                ' is refreshed only after the loop (BrowseRecords), so the indices stay valid for
                ' the whole pass.
                For ix = 1 To MainLog.SelectedItems.Count
                    ' LedEject is GreenYellow only after BlankRecDispl, which means no record is
                    ' loaded; otherwise deletion is refused and the log channel is closed.
                    If LedEject.BackColor <> Color.GreenYellow Then
                        SysStatus.Text = "Record in Use!"
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                        FileClose(1)
                        Exit Sub
                    End If

                    SysStatus.Text = Str(ix) & " deleted files"
                    ' JustPlayer selects the folder: the free browse folder in BrowseDir, or the
                    ' month folder StoreRoot & Periode.
                    If JustPlayer = False Then
                        DelFile = StoreRoot & Periode & "\" & MainLog.SelectedItems(ix - 1).ToString
                    Else
                        DelFile = BrowseDir.Text & "\" & MainLog.SelectedItems(ix - 1).ToString
                    End If
                    My.Computer.FileSystem.DeleteFile(DelFile)
                    If Konfig.RecManLog.Checked = True Then
                        PrintLine(1, Now() & " Player Name: " & Konfig.PlayerName.Text & " DELETE record " & DelFile)
                    End If
                    ' Val turns the label into a number, so this raises the processed count by
                    ' one, e.g. "3" becomes 4.
                    LabProc.Text = Val(LabProc.Text) + (1).ToString
                    ' InStr is 1-based and Mid keeps everything up to and including the dot. For
                    ' "C:\R\a.wav", CIndex is 7, giving "C:\R\a." and then "C:\R\a.xml".
                    CIndex = InStr(DelFile, ".wav", CompareMethod.Binary)
                    If CIndex > 0 Then
                        DelFile = Mid(DelFile, 1, CIndex) & "xml"
                        Dim xmlinfo As New System.IO.FileInfo(DelFile)
                        If xmlinfo.Exists = True Then
                            My.Computer.FileSystem.DeleteFile(DelFile)
                        End If

                        ' DelFile now ends in .xml, but its first CIndex characters are unchanged,
                        ' so the same prefix yields "C:\R\a.txt".
                        DelFile = Mid(DelFile, 1, CIndex) & "txt"
                        Dim NoteTxtInfo As New System.IO.FileInfo(DelFile)
                        If NoteTxtInfo.Exists = True Then
                            My.Computer.FileSystem.DeleteFile(DelFile)
                        End If
                    End If
                Next
                FileClose(1)
                BrowseRecords()
                SysStatus.Text = "Ready"
            End If
        Catch ex As Exception
            ' Any failure, including a missing file, ends the whole batch; the log channel is
            ' closed so the next call can reopen it.
            Meldung("Error in File delete " & Err.Number.ToString, True)
            FileClose(1)
        End Try
    End Sub

    Private Sub MLauss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLauss.Click
          CopyUndPaste(1)
    End Sub

    Private Sub MLdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLdel.Click
        deleterecords()
    End Sub

    ''' <summary>
    ''' Toggles mute. VolVal.Tag stores the volume text while the label shows "Mute", so unmuting
    ''' restores the previous value; MuteSwitch mirrors the player's mute setting for the rest of
    ''' the form.
    ''' </summary>
    Private Sub ButMute_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButMute.Click
        Try
            If MediaPlayer1.settings.mute = True Then
                MediaPlayer1.settings.mute = False
                VolVal.Text = CStr(VolVal.Tag)
                MuteSwitch = False
                ButMute.BackColor = Color.DimGray
            Else
                MediaPlayer1.settings.mute = True
                VolVal.Tag = VolVal.Text
                VolVal.Text = "Mute"
                MuteSwitch = True
            End If
        Catch ex As Exception
            Meldung("Error " & Err.Number.ToString & " in Press Mute Key", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first drive letter from D to Z that is not in use, or "" when all are taken.
    ''' </summary>
    Public Function NextAvailDrive() As String
        ' GetLogicalDrives returns roots such as "C:\" and "D:\"; joined, they form "C:\D:\", so a
        ' letter is free when its "X:" is not found. With C, D and E present the result is "F:".
        Dim strExisting As String = Join(Directory.GetLogicalDrives, "")
        Dim strNext As String = ""
        For i As Integer = Asc("D") To Asc("Z")
            If Not strExisting.Contains(Chr(i) & ":") Then
                strNext = Chr(i) & ":"
                Exit For
            End If
        Next
        NextAvailDrive = strNext
    End Function

    Private Sub EE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EE.Click
        PressEE()
    End Sub

    ''' <summary>
    ''' Leaves playback: hides the player, clears the play and pause flags, unlocks the browse
    ''' controls and ejects. Both branches do the same work; only the first one also clears
    ''' Selected.
    ''' </summary>
    Private Sub PressEE()
        PlayRC.Visible = False
        MediaPlayer1.Visible = False
        inPause = False
        inPlay = False


        If Selected = True Then
            Selected = False
            EnableSuche()
            EjectDev()
        Else
            ' EnableSuche disables PInning and EjectDev enables it again, so this order leaves
            ' PInning enabled.
            EnableSuche()
            EjectDev()
        End If
        ' When RCcom is set, Periode is reloaded from the Period box and the list is rebuilt, but
        ' only if a period is entered.
        If RCcom = True Then
            RCcom = False
            Periode = Period.Text
            If Periode = "" Then
            Else
                BrowseRecords()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Locks the list, filters and management buttons while a record is playing. SperrSuche = True
    ''' is read by GLswitch and by the instant-play timer, which skip their work while it is set.
    ''' </summary>
    Private Sub SperreSuche()
        MainLog.Enabled = False
        TagFilter.Enabled = False
        Period.Enabled = False
        AFilter.Enabled = False
        BFilter.Enabled = False
        ShowDir.Enabled = False
        InstantPlay.Enabled = False
        IOio.Enabled = False
        IOin.Enabled = False
        IOout.Enabled = False
        AbisZ.Enabled = False
        MLmall.Enabled = False
        MLdel.Enabled = False
        MLauss.Enabled = False
        MLcopy.Enabled = False

        SperrSuche = True
        GlimPlay.Visible = True
        GlimSearch.Visible = False
        JustPlay.Enabled = False
        BrowseDir.Enabled = False
        BrowseFolder.Enabled = False
        NoteText.Enabled = False

    End Sub

    ''' <summary>
    ''' Undoes SperreSuche and returns focus to the list. It also disables PInning, which EjectDev
    ''' re-enables.
    ''' </summary>
    Private Sub EnableSuche()
        MainLog.Enabled = True
        TagFilter.Enabled = True
        Period.Enabled = True
        AFilter.Enabled = True
        BFilter.Enabled = True
        ShowDir.Enabled = True
        InstantPlay.Enabled = True
        IOio.Enabled = True
        IOin.Enabled = True
        IOout.Enabled = True
        AbisZ.Enabled = True
        MLmall.Enabled = True
        MLdel.Enabled = True
        MLauss.Enabled = True
        MLcopy.Enabled = True

        SperrSuche = False
        GlimPlay.Visible = False
        GlimSearch.Visible = True
        PInning.Enabled = False
        JustPlay.Enabled = True
        BrowseDir.Enabled = True
        BrowseFolder.Enabled = True
        NoteText.Enabled = True
        MainLog.Focus()
    End Sub

    ''' <summary>
    ''' Returns the player to its empty state. On Error Resume Next lets every reset step run even
    ''' if the media control throws.
    ''' </summary>
    Public Sub EjectDev()
        On Error Resume Next
        MediaPlayer1.Ctlcontrols.stop()
        ' Stops the current clip and plays the Tbeep resource as the eject sound.
        MediaPlayer1.URL = My.Resources.Tbeep.ToString
        MediaPlayer1.Ctlcontrols.play()
        LedPlay.BackColor = Color.Gray
        GLswitch(True)
        LedPause.BackColor = Color.Gray
        PlayerManualStop = True

        OrgUrl.Text = ""
        ActualClip = ""
        LabClear()
        Status.Text = "Eject"
        PlistCnt.Text = "00"
        RecCNT.Text = "00"
        ' Playlist(0) = "0" marks the playlist as empty; PressPlay tests it before starting a new
        ' playlist.
        Playlist(0) = "0"
        LabMaxDur2.Text = "--:--:--"
        ' The counters are set to "00" and then to "--"; Val("--") is 0, so PressPlay still reads
        ' them as zero.
        RecCNT.Text = "--"
        PlistCnt.Text = "--"
        RecPosition2.Maximum = 10
        RecPosition2.Value = 0
        Dictate.TrackBar2.Value = RecPosition2.Value
        Timer1.Enabled = False
        ' BlankRecDispl runs after GLswitch(True) and sets LedEject back to GreenYellow, which is
        ' what deleterecords checks for.
        BlankRecDispl()
        VumeterClear()
        PInning.Enabled = True

        ' Clears the A/B loop marks and switches the loop off, so a new record does not inherit
        ' old loop points.
        AussA.Tag = "0"     'Lösche aus/ab
        AussB.Tag = "0"
        DoAussLoop = False
        AussLed.BackColor = Color.Gray
        stellAussDa()
    End Sub

    Private Sub BlankRecDispl()
        Psec.Text = ""
        PHun.Text = ""
        Pmin.Text = ""
        Phour.Text = ""
        HDP.Text = "."
        MDP.Text = "."
        LedStop.BackColor = Color.Gray
        LedEject.BackColor = Color.GreenYellow
    End Sub

    ''' <summary>
    ''' Sets the stop LED and the buttons that depend on it. True means stopped: the stop LED is
    ''' lit, the eject LED is cleared, and cut and delete are enabled again only while the search is
    ''' not locked. False means playing: both buttons are disabled.
    ''' </summary>
    Private Sub GLswitch(ByVal sw As Boolean)
        If sw = True Then
            LedStop.BackColor = Color.GreenYellow
            PictureBox9.Visible = True
            PictureBox10.Visible = False
            PictureBox11.Visible = False
            LedEject.BackColor = Color.Gray
            If SperrSuche = False Then
                MLauss.Enabled = True
                MLdel.Enabled = True
            End If
        Else
            LedStop.BackColor = Color.Gray
            MLauss.Enabled = False
            MLdel.Enabled = False
        End If
    End Sub

    Private Sub MainLog_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainLog.DoubleClick
        PressPlay()
        ButPlay.Select()
    End Sub

    Private Sub MainLog_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles MainLog.DrawItem
    End Sub

    Private Sub MainLog_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainLog.Enter
    End Sub

    ''' <summary>
    ''' Shows the selection count and resets the processed count. When no playlist position is
    ''' active and exactly one item is selected, that item becomes OrgUrl so StringDisplay can show
    ''' it before playing.
    ''' </summary>
    Private Sub MainLog_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainLog.SelectedIndexChanged
        LabMark.Text = MainLog.SelectedItems.Count.ToString
        LabProc.Text = "0"
        If Val(RecCNT.Text) = 0 And Val(LabMark.Text) = 1 Then
            OrgUrl.Text = MainLog.SelectedItems(0).ToString
            StringDisplay()
        End If
    End Sub

    Private Sub MinButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinButt.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub InstantPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstantPlay.Click
        IPlay()
    End Sub

    'Instant Play
    Private Sub IPlay()
        Try
            If InstantPlay.Tag = "" Then      'Instant-Play off 
                InstantPlay.Tag = "1"
                SOS_Play.BackColor = Color.GreenYellow
                MLcopy.Visible = False
                MLauss.Visible = False
                MLdel.Visible = False
                MLmall.Visible = False
                AbisZ.Visible = False
                ShowDir.Visible = False
                LedShow.Visible = False
                LedIoIo.BackColor = Color.Gray
                BFilter.Enabled = False
                Period.Enabled = False
                TagFilter.Enabled = False
                SysStatus.Text = "Rescue Mode"

                LedIoIn.BackColor = Color.Gray
                LedIoOut.BackColor = Color.Gray
                LedIoIo.BackColor = Color.GreenYellow
                ' IOdir "*" matches every direction in the BrowseInstant file pattern.
                IOdir = "*"
                IOio.Enabled = False
                IOin.Visible = False
                IOout.Visible = False
                LedIoIn.Visible = False
                LedIoOut.Visible = False
                BrowseInstant()

                ' From now on RescUeTimer re-lists the month folder on every tick.
                RescUeTimer.Enabled = True
                JustPlay.Visible = False
                LedJustPlazt.Visible = False
                Archiv.Visible = False
                LedArchiv.Visible = False
            Else        ' Instant Play in Aktion
                ' On leaving the mode, the JustPlay, archive, delete, cut and copy buttons are
                ' shown again only where the configuration or AllowBackup allows them, then the
                ' normal list is rebuilt and the timer is stopped.
                If Konfig.NormAudio.Checked = True Then
                    JustPlay.Visible = True
                    LedJustPlazt.Visible = True
                End If

                If AllowBackup = True Then
                    Archiv.Visible = True
                    LedArchiv.Visible = True
                End If
                InstantPlay.Tag = ""
                SOS_Play.BackColor = Color.Gray

                If Konfig.AlDelete.Checked = True Then
                    MLdel.Visible = True
                Else
                    MLdel.Visible = False
                End If

                If Konfig.AllCutOut.Checked = True Then
                    MLauss.Visible = True
                Else
                    MLauss.Visible = False
                End If

                If Konfig.AlCopy.Checked = True Then
                    MLcopy.Visible = True
                Else
                    MLcopy.Visible = False
                End If

                MLmall.Visible = True
                AbisZ.Visible = True

                BFilter.Enabled = True
                Period.Enabled = True
                TagFilter.Enabled = True
                ShowDir.Visible = True
                LedShow.Visible = True
                ShowDir.Tag = ""
                SysStatus.Text = "Ready"

                IOio.Enabled = True

                IOin.Visible = True
                IOout.Visible = True
                LedIoIn.Visible = True
                LedIoOut.Visible = True
                BrowseRecords()
                RescUeTimer.Enabled = False
            End If

        Catch ex As Exception
            Meldung("Error " & Err.Number.ToString & " in Instant Play Mode", True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the current month's recordings for instant mode, newest name first.
    ''' </summary>
    Public Sub BrowseInstant()
        Try


            Dim SuchPeriode As String

            ' Periode is set to the current "yyyy_MM", for example 2024 and month 3 give
            ' "2024_03". The folder is created under StoreRoot if missing, while the files are
            ' listed from Konfig.PlStorePath.
            Periode = Now.Year.ToString("0000") & "_" & Now.Month.ToString("00")

            Dim CNTdir As New DirectoryInfo(StoreRoot & Periode)
            If CNTdir.Exists = False Then
                CNTdir.Create()
            End If
            Period.Text = Periode

            Dim LDir As New DirectoryInfo(Konfig.PlStorePath.Text & Periode & "\")
            Dim NameSuche As String = "*"
            Dim IODirSuche As String = "*"
            Dim TageSuche As String = "*"
            Dim MonatsSuche As String = "*"

            If IOdir <> "" Then
                IODirSuche = IOdir
            End If


            If AFilter.Text = "" Then
                NameSuche = "*"
            Else
                NameSuche = AFilter.Text
            End If
            ' With an empty AFilter and IOdir "*" the pattern is "*_*_*.*.*.wav"; with AFilter "X"
            ' it is "*_*_X.*.*.wav".
            SuchPeriode = "*_" & MonatsSuche & "_" & NameSuche & "." & IODirSuche & "." & TageSuche & ".wav"  'Coll. 26 Tags


            Dim CntFile As FileInfo() = LDir.GetFiles(SuchPeriode)
            ' The list is replaced only when the file count changes, so timer ticks do not reset
            ' the selection while nothing new has arrived.
            If (CntFile.Count <> MainLog.Items.Count) Then
                Dim sortedList = From f In CntFile Order By f.Name Descending Select f.Name
                MainLog.DataSource = New List(Of String)(sortedList)
                LabEintr.Text = MainLog.Items.Count.ToString
            End If

            KeinFile()

        Catch ex As Exception

            Meldung("Error " & Err.Number.ToString & " browsing Instant Play", True)

        End Try
    End Sub

    ''' <summary>
    ''' Re-lists only while nothing is playing, so the list stays fixed during playback.
    ''' </summary>
    Private Sub RescUeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RescUeTimer.Tick
        If SperrSuche = False Then
            BrowseInstant()
        End If
    End Sub

    Private Sub MyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyHelp.Click
        ' Opens the help page with the system's default handler; On Error Resume Next ignores a
        ' failure to start it.
        On Error Resume Next
        System.Diagnostics.Process.Start("http://wiki.example/index.php?title=Reference10:Player_Voice_Recording")
    End Sub

    ''' <summary>
    ''' Toggles between play and pause using inPlay. Before playing, the time display is set to
    ''' dashes.
    ''' </summary>
    Private Sub ButPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPlay.Click
        If inPlay = False Then              'Play - Aktion 
            PHun.Text = "--"
            Psec.Text = "--"
            Pmin.Text = "--"
            Phour.Text = "--"

            PressPlay()
            Dictate.ButPlay.Text = "PAUSE"
        Else
            inPlay = False                  'Pause - Aktion
            Dictate.ButPlay.Text = "PLAY"
            PressPause()
        End If
    End Sub

    ''' <summary>
    ''' Starts playback. inPlay is set before the DirEmpty check, so an empty folder still leaves
    ''' the form in play state without locking the controls.
    ''' </summary>
    Private Sub PressPlay()
        Try
            inPause = False
            inPlay = True
            Dictate.ButPlay.Text = "PAUSE"
            If DirEmpty = True Then
                Exit Sub
            End If
            ' Takes the default multimedia output device at each play, so a change of output
            ' device is picked up.
            device = CoreAudioApi.MMDeviceEnumerator.GetDefaultAudioEndpoint(CoreAudioApi.DataFlow.Render, CoreAudioApi.Role.Multimedia)
            SperreSuche()
            ' A RecCNT of zero means no playlist position is active. If the playlist count is also
            ' zero, the player is ejected and Playdump is called first.
            If Val(RecCNT.Text) = 0 Then           '=> single Audio

                If Val(PlistCnt.Text) = 0 Then
                    EjectDev()
                    PHun.Text = "--"
                    Psec.Text = "--"
                    Pmin.Text = "--"
                    Phour.Text = "--"
                    Playdump()
                End If

                ' Playlist(0) still "0" means no playlist was built; the controls stay locked
                ' until PressEE.
                If Val(Playlist(0)) = 0 Then
                    Exit Sub
                End If

                Dim ha As Integer

                ' The next playlist position wraps to 1 past PlistCnt. For example, RecCNT "00"
                ' with PlistCnt "03" gives "01".
                ha = Val(RecCNT.Text) + 1
                If ha > Val(PlistCnt.Text) Then
                    ha = 1
                End If
                RecCNT.Text = ha.ToString("00")
                PlayerManualStop = False
            Else
                If OrgUrl.Text = "" Then
                    Playdump()
                Else
                    ' A duration of "--:--:--" means no length was read for the loaded file, so
                    ' NRecPlay runs instead of the player.
                    If (LabMaxDur2.Text = "--:--:--") Then
                        Status.Text = "File empty - no play"
                        NRecPlay()
                    Else
                        ' Resumes from the slider position, so playback continues after a pause or
                        ' a slider move.
                        MediaPlayer1.Ctlcontrols.currentPosition = RecPosition2.Value
                        LedPlay.BackColor = Color.GreenYellow
                        GLswitch(False)
                        LedPause.BackColor = Color.Gray
                        Status.Text = "Play"
                        PlayerManualStop = False
                        MediaPlayer1.Ctlcontrols.play()

                    End If

                End If
            End If
        Catch ex As Exception
            Meldung("Error " & Err.Number.ToString & " in Press Play", True)
        End Try
    End Sub

    ''' <summary>
    ''' RecEneabled ends true only when both the port and the address text give a non-zero Val; the
    ''' second test overrides the first. The link LED turns gray and LinkOK is set either way.
    ''' </summary>
    Private Sub RECtry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RECtry.Click
        If Val(Konfig.RECIPadr.Text) = 0 Then
            RecEneabled = False
        Else
            RecEneabled = True
        End If
        If Val(Konfig.RECPort.Text) = 0 Or Val(Konfig.RECIPadr.Text) = 0 Then
            RecEneabled = False
        Else
            RecEneabled = True
        End If
        If RecEneabled = True Then
            REClink.BackColor = Color.Gray
        End If
        LinkOK = True
    End Sub

    Private Sub RecRST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecRST.Click
        'Restart Recorder
        If RECstatus.BackColor = Color.Red And REClink.BackColor = Color.GreenYellow Then
            SendToServer("Player:AR")
        End If

    End Sub
    ''' <summary>
    ''' Forwards to the button so that the play/pause toggle runs.
    ''' </summary>
    Private Sub Abspielen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ButPlay.PerformClick()
    End Sub
    ''' <summary>
    ''' Forwards to the eject button, which runs PressEE.
    ''' </summary>
    Private Sub Verwalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EE.PerformClick()
    End Sub
    Private Sub SymPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymPlay.Click
        PressPlay()
    End Sub
    Private Sub SymEE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymEE.Click
        PressEE()
    End Sub
    Private Sub SymPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymPause.Click
        PressPause()
    End Sub
    Private Sub SymStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymStop.Click
        PressStop()
    End Sub
    Private Sub SymFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymFF.Click
        PressFF()
    End Sub
    Private Sub SymRW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymRW.Click
        PressRW()
    End Sub

    ''' <summary>
    ''' Derives balance from the two sliders, with the left slider taking priority unless it is at
    ''' 50. Left 30 gives 40 and left 70 gives -40; with left at 50, right 80 gives (100 - 160) * -1
    ''' = 60. Both at 50 give 0.
    ''' </summary>
    Private Sub Set_Balance()
        Dim BalanceVal As Double
        If LeftVolume2.Value = 50 Then
            If RightVolume2.Value = 50 Then
                BalanceVal = 0
            Else
                BalanceVal = (100 - RightVolume2.Value * 2) * -1
            End If
        Else
            BalanceVal = 100 - LeftVolume2.Value * 2
        End If
        MediaPlayer1.settings.balance = BalanceVal
    End Sub

    ''' <summary>
    ''' Clears both loop marks and switches the loop off.
    ''' </summary>
    Private Sub AussPin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AussPin.Click
        AussA.Tag = "0"     'Lösche aus/ab
        AussB.Tag = "0"
        stellAussDa()
        DoAussLoop = False
        AussLed.BackColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Shows the loop marks stored in the Tags as seconds, in mm:ss form; 0 means unset and shows
    ''' "--:--". For example, 125 gives 2 and 5, shown as "02:05".
    ''' </summary>
    Private Sub stellAussDa()
        Dim Sekhelp As Integer
        If Val(AussA.Tag) = 0 Then
            AussA.Text = "--:--"
        Else
            Sekhelp = Int(Val(AussA.Tag) / 60)
            AussA.Text = Sekhelp.ToString("00") & ":" & (Val(AussA.Tag) - (Sekhelp * 60)).ToString("00")
        End If
        If Val(AussB.Tag) = 0 Then
            AussB.Text = "--:--"
        Else
            Sekhelp = Int(Val(AussB.Tag) / 60)
            AussB.Text = Sekhelp.ToString("00") & ":" & (Val(AussB.Tag) - (Sekhelp * 60)).ToString("00")
        End If
    End Sub

    ''' <summary>
    ''' A single button walks through the loop steps: the first press sets A, the second sets B, and
    ''' later presses switch the loop on and off.
    ''' </summary>
    Private Sub AussLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AussLoop.Click
        If Val(AussA.Tag) = 0 Then
            AussA.Tag = RecPosition2.Value.ToString
            stellAussDa()
        Else
            If AussB.Tag = 0 Then
                ' B at the same position as A is ignored, so a loop can never have zero length.
                If RecPosition2.Value = Val(AussA.Tag) Then
                    Exit Sub
                Else
                    AussB.Tag = RecPosition2.Value.ToString
                    stellAussDa()
                End If
            Else
                If DoAussLoop = False Then
                    DoAussLoop = True
                    AussLed.BackColor = Color.GreenYellow
                    ' The loop bounds are copied into AussVon and AussBis, and the slider jumps to
                    ' A; Slidepos applies that position.
                    AussVon = Val(AussA.Tag)
                    AussBis = Val(AussB.Tag)
                    RecPosition2.Value = AussVon
                    Slidepos()
                Else
                    DoAussLoop = False
                    AussLed.BackColor = Color.Gray
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Sets A directly from the slider, without the step sequence of AussLoop.
    ''' </summary>
    Private Sub AussB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AussB1.Click
        AussA.Tag = RecPosition2.Value.ToString
        stellAussDa()
    End Sub
    ''' <summary>
    ''' Sets B directly, even if it comes before A or equals it.
    ''' </summary>
    Private Sub AussB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AussB2.Click
        AussB.Tag = RecPosition2.Value.ToString
        stellAussDa()
    End Sub
    Private Sub ButX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButX2.Click
        PegelM2()
    End Sub
    ''' <summary>
    ''' Toggles PegelMalZwei, with x22 showing its state.
    ''' </summary>
    Private Sub PegelM2()
        If PegelMalZwei = True Then
            PegelMalZwei = False
            x22.BackColor = Color.Gray
        Else
            PegelMalZwei = True
            x22.BackColor = Color.GreenYellow
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Toggles DownCNT, with Psign showing "-" while it is set.
    ''' </summary>
    Private Sub CNTdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CNTdir.Click

        If DownCNT = True Then
            DownCNT = False
            Psign.Text = ""
        Else
            DownCNT = True
            Psign.Text = "-"
        End If
    End Sub

    ''' <summary>
    ''' Toggles JustPlayer, which deleterecords also reads to pick its folder, then applies the
    ''' switch and rebuilds the list.
    ''' </summary>
    Private Sub JustPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustPlay.Click
        If JustPlayer = True Then
            JustPlayer = False
        Else
            JustPlayer = True
        End If
        JustSwitch()
        BrowseRecords()
    End Sub

#End Region

End Class
#End Region
