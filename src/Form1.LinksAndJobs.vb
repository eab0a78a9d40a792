' Keeps two TCP links, one to the REC server through client and one to the iQM server through
' iQMclient, and turns the lines they send into player actions. The reader loops Listen and
' iQMListen block on ReadLine and pass each line through Invoke, so the Arbeitsbuffer and
' iQMArbeitsbuffer list boxes are only touched on the UI thread. PLTimer_Tick later drains those
' buffers and JobBuffer, sends keep-alives, pings and reconnects links, and switches playback when
' RecCNT points at a different Playlist entry. Link health lives in shared flags (LinkOK,
' iQMLinkOK and the ping flags) that both the reader loops and the timer write. The rest pins a
' record, toggles options kept as LED colours, and copies or moves records together with their
' .xml and .txt files.
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Runtime.InteropServices
Imports WMPLib
Imports System.Net.Dns
Imports System.Net.NetworkInformation
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.OpenAccess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the REC link as down: REClink turns red and RECstatus grey. Clearing LinkOK makes the
    ''' next keep-alive cycle in PLTimer_Tick reconnect instead of sending "Player:KA".
    ''' </summary>
    Private Sub ReclinkDown()
        REClink.BackColor = Color.Red
        LinkOK = False
        RECstatus.BackColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Only clears a flag and touches no control, so iQMListen can call it straight from its own
    ''' thread without Invoke.
    ''' </summary>
    Private Sub iQMlinkDown()
        iQMLinkOK = False
    End Sub
    ''' <summary>
    ''' Connects iQMclient to the address and port in Konfig and sends Konfig.CN as the first line.
    ''' It then starts the next unused listener thread. iQMLinkOK is set before the attempt and
    ''' cleared again when the connect throws, does not connect, or no thread field is left.
    ''' </summary>
    Private Sub iQMConnect()
        iQMLinkOK = True
        Try
            ' A refused or unreachable connect throws and is handled by the Catch below.
            iQMclient.Connect(Konfig.iSSIPadr.Text, Val(Konfig.iSSPort.Text))
            If iQMclient.Connected Then
                iQMstream = iQMclient.GetStream()
                iQMstreamw = New StreamWriter(iQMstream)
                iQMstreamr = New StreamReader(iQMstream)
                ' Records that the streams now exist, so the Catch knows it has them to close.
                iQMWarschonmal = True
                ' Flush is needed because StreamWriter buffers; without it the name line would not
                ' leave at once.
                iQMstreamw.WriteLine(Konfig.CN.Text)
                iQMstreamw.Flush()
                ' A .NET Thread can be started only once, so each successful connect takes the
                ' next of five thread fields, counted by iQMThreadcnt. For example, the first
                ' connect starts iQMt and sets the count to 1, and the fifth starts iQMt5 and sets
                ' it to 5. A sixth lands in Case Else and clears iQMEneabled, which PLTimer_Tick
                ' checks before any iQM work. A thread already Stopped is skipped without changing
                ' the count.
                Select Case iQMThreadcnt
                    Case 0
                        If iQMt.ThreadState <> Threading.ThreadState.Stopped Then
                            iQMt.Start()
                            iQMThreadcnt = 1
                            Exit Sub
                        End If
                    Case 1
                        If iQMt2.ThreadState <> Threading.ThreadState.Stopped Then
                            iQMt2.Start()
                            iQMThreadcnt = iQMThreadcnt + 1
                            Exit Sub
                        End If
                    Case 2
                        If iQMt3.ThreadState <> Threading.ThreadState.Stopped Then
                            iQMt3.Start()
                            iQMThreadcnt = iQMThreadcnt + 1
                            Exit Sub
                        End If
                    Case 3
                        If iQMt4.ThreadState <> Threading.ThreadState.Stopped Then
                            iQMt4.Start()
                            iQMThreadcnt = iQMThreadcnt + 1
                            Exit Sub
                        End If
                    Case 4
                        If iQMt5.ThreadState <> Threading.ThreadState.Stopped Then
                            iQMt5.Start()
                            iQMThreadcnt = iQMThreadcnt + 1
                            Exit Sub
                        End If
                    Case Else
                        iQMlinkDown()
                        iQMLinkOK = False
                        iQMEneabled = False
                        Exit Sub
                End Select

            Else
                iQMlinkDown()
            End If
        Catch ex As Exception
            ' Clearing the ping flag sends the timer back to pinging before its next connect
            ' attempt. Streams are closed only when they were opened earlier and the socket is no
            ' longer connected.
            iQMPingBoolean = False
            If Not iQMclient.Connected And iQMWarschonmal Then
                iQMstreamr.Close()
                iQMstreamw.Flush()
                iQMstreamw.Close()
                iQMstream.Close()
                iQMclient.Close()
                iQMWarschonmal = False
            End If
            iQMLinkOK = False
        End Try
    End Sub
    ''' <summary>
    ''' Invoke target for Listen: appends one received line to Arbeitsbuffer, which PLTimer_Tick
    ''' reads.
    ''' </summary>
    Private Sub AddItem(ByVal s As String)
        Arbeitsbuffer.Items.Add(s)
    End Sub
    ''' <summary>
    ''' Invoke target for iQMListen: appends one line to iQMArbeitsbuffer for PLTimer_Tick.
    ''' </summary>
    Private Sub iQMAddItem(ByVal s As String)
        iQMArbeitsbuffer.Items.Add(s)
    End Sub
    ''' <summary>
    ''' Reads REC lines until something fails. ReadLine blocks, and Invoke waits until the UI thread
    ''' has added the line. A read error ends the loop, and so does a Nothing from a closed stream,
    ''' because ListBox.Items.Add rejects it.
    ''' </summary>
    Private Sub Listen()
        Do While client.Connected
            Try
                Me.Invoke(New DAddItem(AddressOf AddItem), New Object() {streamr.ReadLine})
            Catch ex As Exception
                LinkOK = False
                ' ReclinkDown sets the LEDs, so it runs on the UI thread; a closed form is left as it is.
                Try
                    Me.Invoke(New MethodInvoker(AddressOf ReclinkDown))
                Catch
                End Try
                Exit Do
            End Try
        Loop
    End Sub
    ''' <summary>
    ''' Same loop for the iQM link. Failure only changes flags, so no Invoke is needed; the timer
    ''' then sees iQMLinkOK false and reconnects on its next keep-alive cycle.
    ''' </summary>
    Private Sub iQMListen()
        Do While iQMclient.Connected
            Try
                Me.Invoke(New IAddItem(AddressOf iQMAddItem), New Object() {iQMstreamr.ReadLine})
            Catch ex As Exception
                iQMLinkOK = False
                iQMlinkDown()
                Exit Do
            End Try
        Loop
    End Sub
    ''' <summary>
    ''' Runs all periodic work on the UI thread in order: JobBuffer commands, mute blink, REC link
    ''' upkeep and its buffer, iQM link upkeep and its buffer, then the playlist switch. An
    ''' exception ends the tick at once. The buffer line being handled is not removed, so it is
    ''' handled again on the next tick.
    ''' </summary>
    Private Sub PLTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PLTimer.Tick
        Dim PlayNow As Integer
        Dim MyURL As String
        Dim Mc As Integer
        Dim MCcnt As Integer
        Dim McLoop As Integer
        Try
            ' Whole-word commands are matched first; anything else is checked for the
            ' four-character "TRAC" prefix.
            If JobBuffer.Items.Count > 0 Then
                Do
                    Select Case JobBuffer.Items(0)
                        Case "PLAY"
                            ButPlay.PerformClick()
                        Case "STOP"
                            ButStop.PerformClick()
                        Case "EJEC"
                            EE.PerformClick()
                        Case "PAUS"
                            Pause.PerformClick()
                        Case Else
                            Select Case Mid(JobBuffer.Items(0), 1, 4)
                                Case "TRAC"
                                    ' The track name starts at char 6, after "TRAC" and one
                                    ' separator. For "TRAC:abcd_01" MyURL is "abcd_01"; its fifth
                                    ' char is "_", so the track is accepted. "TRAC:abc_01" is
                                    ' rejected.
                                    MyURL = Mid(JobBuffer.Items(0), 6, 255)
                                    If Mid(MyURL, 5, 1) = "_" Then
                                        EE.PerformClick()
                                        BrowseTrack(MyURL)
                                        ButPlay.PerformClick()
                                        RCcom = True
                                    Else
                                        Meldung("Invalid Track " & MyURL, True)
                                        SysStatus.Text = "RC: invalid track name"
                                    End If
                                Case Else
                                    Meldung("RC: unknown comand " & Mid(JobBuffer.Items(0), 1, 5), True)
                                    SysStatus.Text = "RC: unknown comand"
                            End Select
                    End Select
                    ' The loop ends only when JobBuffer is empty, so ClearItem has to take the
                    ' handled entry out.
                    ClearItem()
                Loop While JobBuffer.Items.Count > 0
            End If
            ' While MuteSwitch is on, ButMute alternates between DimGray and Red, one change per
            ' tick.
            If MuteSwitch Then
                If ButMute.BackColor = Color.DimGray Then
                    ButMute.BackColor = Color.Red
                Else
                    ButMute.BackColor = Color.DimGray
                End If
            End If
            ' Keeps the REC link alive on every third tick (the counter goes 1, 2, 3, then
            ' resets). With a good ping and a live link it sends "Player:KA". With a good ping but
            ' a dead link it builds a new client and connects. Without a good ping it pings first.
            ' Connecting and pinging happen only while LedPlay is grey.
            If RecEneabled Then
                RecKeepAlive = RecKeepAlive + 1
                If RecKeepAlive > 2 Then
                    RecKeepAlive = 0
                    If PingBoolean Then
                        If LinkOK Then
                            SendToServer("Player:KA")
                        Else
                            If LedPlay.BackColor = Color.Gray Then
                                ' A closed TcpClient cannot connect again, so each attempt gets a
                                ' new one, and the old one is closed.
                                client.Close()
                                client = New TcpClient()
                                ServerConnect()
                            End If
                        End If
                    Else
                        If LedPlay.BackColor = Color.Gray Then
                            Try
                                LinkOK = False
                                ' Pings with an 800 ms timeout. A ping exception is swallowed and
                                ' leaves PingBoolean false, so the next cycle pings again.
                                If My.Computer.Network.Ping(Konfig.RECIPadr.Text, 800) Then
                                    PingBoolean = True
                                Else
                                    PingBoolean = False
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                End If
                ' These lines come from Listen. They are handled only while RecEneabled is set;
                ' otherwise they wait in Arbeitsbuffer.
                If Arbeitsbuffer.Items.Count > 0 Then
                    Do
                        Instring = Arbeitsbuffer.Items(0)
                        Select Case Mid(Instring, 1, 7)
                            ' A status line: char 9 "N" turns RECstatus green, and anything else
                            ' turns it red. Chars 10-12 are a number shown with two digits, so
                            ' "iREC:00TN005" gives green and ChinRec "05".
                            Case "iREC:00"
                                If Mid(Instring, 8, 1) = "T" Then
                                End If
                                If Mid(Instring, 9, 1) = "N" Then
                                    RECstatus.BackColor = Color.GreenYellow
                                Else
                                    ' "Player:ER" is sent only on the change to red and only while
                                    ' REClink is green, not for every repeated status line.
                                    If RECstatus.BackColor <> Color.Red Then
                                        If REClink.BackColor = Color.GreenYellow Then SendToServer("Player:ER")
                                    End If
                                    RECstatus.BackColor = Color.Red
                                End If
                                ChinRec.Text = Val(Mid(Instring, 10, 3)).ToString("00")
                            Case "iREC:01"
                                ' Shows up to 80 characters from char 8 as the RecRST tooltip.
                                ToolTip1.SetToolTip(RecRST, "Last error: " & Mid(Instring, 8, 80))
                            Case Else
                                Select Case Mid(Instring, 1, 4)
                                    Case "TRAC"
                                        PlayDatensatz(Instring)
                                    Case "PLAY"
                                        ButPlay.PerformClick()
                                        ' With RCpopup checked, a remote PLAY restores a minimized
                                        ' window; EJEC below minimizes when RCmini is checked.
                                        If Me.WindowState = FormWindowState.Minimized And Konfig.RCpopup.Checked Then Me.WindowState = FormWindowState.Normal
                                    Case "STOP"
                                        ButStop.PerformClick()
                                    Case "EJEC"
                                        EE.PerformClick()
                                        If Not Me.WindowState = FormWindowState.Minimized And Konfig.RCmini.Checked Then Me.WindowState = FormWindowState.Minimized
                                    Case "PAUS"
                                        Pause.PerformClick()
                                End Select
                        End Select
                        Arbeitsbuffer.Items.RemoveAt(0)
                    Loop While Arbeitsbuffer.Items.Count > 0
                End If
            End If
            ' iQMLIst blinks while its Tag is non-empty; the Tag holds the entry count set further
            ' down. The keep-alive runs every fifth tick in the same ping, connect and keep-alive
            ' order as the REC link. It appends MisC(0,0) as two digits, for example
            ' "01SendData07".
            If iQMEneabled Then
                If iQMLIst.Tag <> "" Then
                    If iQMLIst.BackColor = Color.DimGray Then
                        iQMLIst.BackColor = Color.Red
                    Else
                        iQMLIst.BackColor = Color.DimGray
                    End If
                End If
                iQMKeepAlive = iQMKeepAlive + 1
                If iQMKeepAlive > 4 Then
                    iQMKeepAlive = 0
                    If iQMPingBoolean Then
                        If iQMLinkOK = True Then
                            iqmSendToServer("01SendData" & Val(MisC(0, 0)).ToString("00"))
                        Else
                            If LedPlay.BackColor = Color.Gray Then
                                iQMclient.Close()
                                iQMclient = New TcpClient()
                                iQMConnect()
                            End If
                        End If
                    Else
                        If LedPlay.BackColor = Color.Gray Then
                            Try
                                iQMLinkOK = False
                                If My.Computer.Network.Ping(Konfig.iSSIPadr.Text, 800) Then
                                    iQMPingBoolean = True
                                Else
                                    iQMPingBoolean = False
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                End If
                If iQMArbeitsbuffer.Items.Count > 0 Then
                    Do
                        iQMInstring = iQMArbeitsbuffer.Items(0)
                        ' "iQM:70" lines fill MisC; all other lines are dropped. If chars 7-9 are
                        ' "000", chars 10-11 become MisC(0,0), so "iQM:7000007" stores "07".
                        ' Otherwise chars 7-8 give the row, char 9 the column, and up to 30 chars
                        ' from char 10 the value, so "iQM:70031abc" puts "abc" in MisC(3, 1).
                        Select Case Mid(iQMInstring, 1, 6)
                            Case "iQM:70"
                                If Mid(iQMInstring, 7, 3) = "000" Then
                                    MisC(0, 0) = Mid(iQMInstring, 10, 2)
                                Else
                                    McPx = Val(Mid(iQMInstring, 7, 2))
                                    McPy = Val(Mid(iQMInstring, 9, 1))
                                    MisC(McPx, McPy) = Mid(iQMInstring, 10, 30)
                                End If
                                ' When MisC(0,0) is above 0, MisCal is rebuilt with twenty rows.
                                ' It starts at row Mc, counts down and wraps from 1 to 20, so Mc =
                                ' 3 gives rows 3, 2, 1, 20, 19 ... 4.
                                Mc = MisC(0, 0)
                                If Mc > 0 Then
                                    RRliste.MisCal.Items.Clear()
                                    MCcnt = 0
                                    McLoop = 1
                                    Do
                                        MCIFields(0) = ""
                                        MCIFields(1) = ""
                                        MCIFields(2) = ""
                                        MCIFields(3) = ""
                                        If MisC(Mc, 1) <> "" Then MCIFields(0) = MisC(Mc, 1)
                                        If MisC(Mc, 2) <> "" Then MCIFields(1) = MisC(Mc, 2)
                                        If MisC(Mc, 3) <> "" Then MCIFields(2) = MisC(Mc, 3)
                                        If MisC(Mc, 4) <> "" Then MCIFields(3) = MisC(Mc, 4)
                                        ' A row is counted when its first MisC column is filled
                                        ' and its third is empty.
                                        If MCIFields(2) = "" And MCIFields(0) <> "" Then MCcnt = MCcnt + 1
                                        MCI = New ListViewItem(MCIFields)
                                        RRliste.MisCal.Items.Add(MCI)
                                        Mc = Mc - 1
                                        If Mc = 0 Then Mc = 20
                                        McLoop = McLoop + 1
                                    Loop While McLoop <= 20
                                    ' A changed count sets DoMCRef, so RRLs runs once after the
                                    ' buffer is drained.
                                    If Val(iQMablist.Text) <> MCcnt Then DoMCRef = True
                                    iQMablist.Text = MCcnt.ToString("00")
                                    ' In a single-line If, the statements after the colon belong
                                    ' to the Else branch. So a count of 0 clears the Tag, which
                                    ' stops the blink, and leaves iQMLIst DimGray rather than red.
                                    If MCcnt > 0 Then iQMLIst.Tag = iQMablist.Text Else iQMLIst.Tag = "" : If iQMLIst.BackColor = Color.Red Then iQMLIst.BackColor = Color.DimGray
                                End If
                        End Select
                        iQMArbeitsbuffer.Items.RemoveAt(0)
                    Loop While iQMArbeitsbuffer.Items.Count > 0
                    If DoMCRef Then
                        DoMCRef = False
                        ' DoMCRef is cleared even when iQMlistLed is not green, so that refresh is
                        ' dropped.
                        If iQMlistLed.BackColor = Color.GreenYellow Then RRLs()
                    End If
                End If
            End If
            ' RecCNT selects a Playlist index. Nothing happens for 0, or when that entry is
            ' already ActualClip. For RecCNT "02" with a different Playlist(2), the player stops,
            ' may beep, and starts Playlist(2).
            PlayNow = Val(RecCNT.Text)
            If PlayNow = 0 Then Exit Sub
            If ActualClip = Playlist(PlayNow) Then Exit Sub
            ' The timer is off during the switch and is turned back on after it and in the Catch,
            ' so a failed switch does not leave it stopped.
            PLTimer.Enabled = False
            StopPlayer()
            If LedBeep.BackColor = Color.GreenYellow Then
                If Not MediaPlayer1.settings.mute Then
                    ' WaitToComplete blocks the UI thread until the beep has ended, before
                    ' playback restarts.
                    My.Computer.Audio.Play(My.Resources.Tbeep, AudioPlayMode.WaitToComplete)
                End If
            End If
            ActualClip = Playlist(PlayNow)
            OrgUrl.Text = ActualClip
            StarteWiedergabe()
            PLTimer.Enabled = True
        Catch ex As Exception
            Meldung("Error " & Err.Number.ToString() & " in 1000ms timer event", True)
            PLTimer.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Handles "TRAC" lines from the REC link of the form "TRAC", one char, player name, "!",
    ''' track. With PlayerName "P1", "TRAC:P1!abcd_01" loads and plays "abcd_01". Lines for other
    ''' names, or without "!", are ignored.
    ''' </summary>
    Private Sub PlayDatensatz(ByVal Satz As String)
        Dim Pos As Integer
        Satz = Mid(Satz, 6, 255)
        Pos = InStr(Satz, "!")
        If Pos > 0 Then
            If Mid(Satz, 1, Pos - 1) = Konfig.PlayerName.Text Then
                If LedShow.BackColor = Color.GreenYellow Then LedShow.BackColor = Color.Gray
                ' A set JustPlayer is cleared and BrowseRecords runs before the track is loaded.
                If JustPlayer Then
                    JustPlayer = False
                    BrowseRecords()
                End If
                EE.PerformClick()
                BrowseTrack(Mid(Satz, Pos + 1, 255))
                PlayRC.Visible = True
                ButPlay.PerformClick()
                If Me.WindowState = FormWindowState.Minimized And Konfig.RCpopup.Checked Then Me.WindowState = FormWindowState.Normal
            End If
        End If
    End Sub
    ''' <summary>
    ''' The LED colour is the setting itself: GreenYellow means on, Gray means off.
    ''' </summary>
    Private Sub Looping_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Looping.Click
        If LedLoop.BackColor = Color.GreenYellow Then LedLoop.BackColor = Color.Gray Else LedLoop.BackColor = Color.GreenYellow
    End Sub

    ''' <summary>
    ''' PLTimer_Tick plays Tbeep on a playlist switch only while this LED is GreenYellow.
    ''' </summary>
    Private Sub BeepButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeepButt.Click
        If LedBeep.BackColor = Color.GreenYellow Then LedBeep.BackColor = Color.Gray Else LedBeep.BackColor = Color.GreenYellow
    End Sub
    Private Sub PInning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PInning.Click
        Try

            ' A grey LedPlay is also what lets PLTimer_Tick ping and reconnect both links again.
            LedPlay.BackColor = Color.Gray
            GLswitch(True)
            LedPause.BackColor = Color.Gray
            PlayerManualStop = True
            MediaPlayer1.Ctlcontrols.stop()
            MainLog.SelectedItems.Clear()
            ' Selects the first MainLog entry equal to OrgUrl.Text and makes it the one-entry
            ' playlist, both counters "01". With no match, nothing is selected.
            For k As Integer = 0 To MainLog.Items.Count - 1  'wer ist in der Mainlog=
                If MainLog.Items.Item(k).ToString = OrgUrl.Text Then
                    MainLog.SetSelected(k, True)
                    Status.Text = "Record selected"
                    RecCNT.Text = "01"
                    PlistCnt.Text = "01"
                    ' If OrgUrl.Text still equals ActualClip, the timer finds Playlist(1) already
                    ' playing and does not restart it.
                    Playlist(1) = OrgUrl.Text
                    Selected = True
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            Meldung("Error " & Err.Number.ToString() & " in pinning a record", True)
        End Try
    End Sub
    ''' <summary>
    ''' Job 0 means copy.
    ''' </summary>
    Private Sub MLcopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLcopy.Click
        CopyUndPaste(0)
    End Sub

    ''' <summary>
    ''' Copies (job 0) or moves (job 1) each selected MainLog record into a folder the user picks,
    ''' together with its .xml and .txt files. The source folder is StoreRoot &amp; Periode, or
    ''' BrowseDir when JustPlayer is set. The first error stops the loop; records handled before it
    ''' stay handled.
    ''' </summary>
    Private Sub CopyUndPaste(ByVal job As Integer)
        Dim ClipInfo1 As String
        Dim Pos As Integer
        Dim ergebnis As DialogResult
        Dim NStrQ As String
        Dim NStr As String
        Dim NStrS As String
        Dim NStrM As String
        Dim NStrT As String
        Dim NStrX As String
        Dim i As Integer
        Dim fileExists As FileInfo
        Dim fileExists1 As FileInfo
        Dim CypherContent As String
        Try
            If Me.MainLog.SelectedItems.Count = 0 Then Exit Sub
            ergebnis = Me.FolderBrowserDialog1.ShowDialog()
            If ergebnis = DialogResult.OK Then
                ' File number 1 is closed first in case it is still open, then opened for append;
                ' each handled record adds one line to it.
                If Konfig.RecManLog.Checked Then
                    FileClose(1)
                    FileOpen(1, StoreRoot & "TMP\iREC_Player_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                End If
                For i = 1 To Me.MainLog.SelectedItems.Count
                    SysStatus.Text = Str(i) & " copied/moved files"
                    NStrM = Me.FolderBrowserDialog1.SelectedPath & "\" & Me.MainLog.SelectedItems.Item(i - 1).ToString
                    If Not JustPlayer Then
                        NStrQ = StoreRoot & Periode & "\" & Me.MainLog.SelectedItems.Item(i - 1).ToString()
                    Else
                        NStrQ = BrowseDir.Text & "\" & Me.MainLog.SelectedItems.Item(i - 1).ToString()
                    End If
                    ClipInfo1 = ""
                    NStrS = ""
                    NStrX = ""
                    NStrT = ""
                    NStr = ""
                    ' Pos is the dot of ".wav", and Mid keeps that dot, so "D\x.wav" gives
                    ' "D\x.xml" and "D\x.txt". A sidecar that does not exist at the source gets an
                    ' empty name and is skipped.
                    Pos = InStr(NStrQ, ".wav")
                    If Pos > 0 Then
                        NStrS = Mid(NStrQ, 1, Pos) & "xml"
                        fileExists = New FileInfo(NStrS)
                        If Not fileExists.Exists Then NStrS = ""
                        NStr = Mid(NStrQ, 1, Pos) & "txt"
                        fileExists1 = New FileInfo(NStr)
                        If Not fileExists1.Exists Then NStr = ""
                    End If
                    ' If the target name has no ".wav", the source sidecar names are cleared, so
                    ' only the record itself is copied or moved.
                    Pos = InStr(NStrM, ".wav")
                    If Pos > 0 Then
                        NStrX = Mid(NStrM, 1, Pos) & "xml"
                    Else
                        NStrS = ""
                    End If
                    If Pos > 0 Then
                        NStrT = Mid(NStrM, 1, Pos) & "txt"
                    Else
                        NStr = ""
                    End If
                    Select Case job
                        Case 0
                            ' CopyFile does not overwrite. An existing target throws an
                            ' IOException, which Err reports as 57 and the Catch shows as "Record
                            ' already exist".
                            My.Computer.FileSystem.CopyFile(NStrQ, NStrM)
                            ClipInfo1 = " COPY record "
                            If NStr <> "" Then My.Computer.FileSystem.CopyFile(NStr, NStrT)
                            If NStrS <> "" Then
                                ' The copied xml is the AESent result of the source text, appended
                                ' to the target, and loescheSecDaten then runs on the target. A
                                ' move carries the files unchanged.
                                CypherContent = AESent(My.Computer.FileSystem.ReadAllText(NStrS))
                                My.Computer.FileSystem.WriteAllText(NStrX, CypherContent, True)
                                loescheSecDaten(NStrX)
                            End If
                        Case 1
                            ' A move runs only while LedEject is GreenYellow. Otherwise the loop
                            ' stops with "Record in Use!", which also keeps the final status from
                            ' becoming "Ready".
                            If LedEject.BackColor = Color.GreenYellow Then
                                My.Computer.FileSystem.MoveFile(NStrQ, NStrM)
                                ClipInfo1 = " MOVE record "
                                If NStrS <> "" Then My.Computer.FileSystem.MoveFile(NStrS, NStrX)
                                If NStr <> "" Then My.Computer.FileSystem.MoveFile(NStr, NStrT)
                            Else
                                SysStatus.Text = "Record in Use!"
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
                                FileClose(1)
                                Exit For
                            End If
                    End Select
                    ' Val makes the text numeric, so LabProc rises by one per record.
                    LabProc.Text = Val(LabProc.Text) + 1.ToString
                    If Konfig.RecManLog.Checked Then PrintLine(1, Now & " Player Name: " & Konfig.PlayerName.Text & ClipInfo1 & NStrQ & " to " & NStrM)
                Next
                FileClose(1)
                ' Reloads the record list now that files have changed.
                Call BrowseRecords()
                If SysStatus.Text <> "Record in Use!" Then SysStatus.Text = "Ready"
            End If
        Catch ex As Exception
            ' Err 57 is reported as an existing record, other errors by job type; the log file is
            ' closed on this path too.
            If Err.Number = 57 Then
                MsgBox("Record already exist", MsgBoxStyle.OkOnly, "Error: File exist!")
            Else
                Select Case job
                    Case 0
                        Meldung("Error in Filecopy " & Err.Number.ToString(), True)
                    Case 1
                        Meldung("Error in File move " & Err.Number.ToString(), True)
                    Case Else
                        Meldung("Error " & Err.Number.ToString(), True)
                End Select
            End If
            FileClose(1)

        End Try

    End Sub

    ''' <summary>
    ''' Blanks the SecFN, SecFL, SecFW and SecFC attributes on the child elements of the same name
    ''' under each "summary" element in file Ziel, then saves it. Setting XmlResolver to Nothing
    ''' keeps Load from fetching external DTDs or entities. Load errors reach the outer Catch, which
    ''' appends a warning with file number 99 to iRecorder_Event_Log.txt in the current directory.
    ''' </summary>
    Private Sub loescheSecDaten(ByVal Ziel As String)
        Try
            Dim MeinDoc As New XmlDocument
            MeinDoc.XmlResolver = Nothing
            MeinDoc.Load(Ziel)
            ' A missing child element or attribute throws inside the loop and is swallowed.
            ' Because Save comes after the loop, the file is then left unchanged.
            Try
                Dim MeinDokList As XmlNodeList
                MeinDokList = MeinDoc.GetElementsByTagName("summary")
                Dim MetaNode As XmlNode
                Dim MeinNode As XmlNode
                For Each MeinNode In MeinDokList
                    MetaNode = MeinNode.SelectSingleNode("SecFN")
                    MetaNode.Attributes("SecFN").Value = ""
                    MetaNode = MeinNode.SelectSingleNode("SecFL")
                    MetaNode.Attributes("SecFL").Value = ""
                    MetaNode = MeinNode.SelectSingleNode("SecFW")
                    MetaNode.Attributes("SecFW").Value = ""
                    MetaNode = MeinNode.SelectSingleNode("SecFC")
                    MetaNode.Attributes("SecFC").Value = ""
                Next
                MeinDoc.Save(Ziel)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            If Err.Number <> 0 Then
                FileOpen(99, "iRecorder_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                PrintLine(99, Now & " Warning:" & Str(Err.Number) & " error in access to sec data")
                FileClose(99)
            End If
        End Try

    End Sub
End Class
