' Runs a TCP remote-control link that feeds jobs into the JobBuffer list, finds the local IP
' address, and drives the media player's on-screen display. RCListenToNewConnection accepts
' clients on the port that IPadapter reads from the configuration, and starts a ListenToConnection
' thread for each one. Those threads pull a job name out of each received line and pass it to
' SetItems, which moves the work onto the UI thread. Timer1_Tick refreshes loop jumps, level
' meters, channel switching, clocks and an animation while playback runs.
' MediaPlayer1_PlayStateChange turns that timer on and off as the player starts, pauses or stops.
Imports System.Collections.Generic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared arrays; VB upper bounds are inclusive, so this holds 101 entries.
    ''' </summary>
    Public Shared GenType(100) As String
    ''' <summary>
    ''' Holds 21 by 5 elements, since both bounds are inclusive.
    ''' </summary>
    Public Shared MisC(20, 4) As Object


    ''' <summary>
    ''' Appends a job name to JobBuffer. Worker threads call it, so when it runs off the UI thread
    ''' it re-invokes itself through Invoke. Any exception is swallowed.
    ''' </summary>
    Public Sub SetItems(ByVal item As String)
        Dim d As SetRemote
        Try
            If Me.InvokeRequired Then
                d = New SetRemote(AddressOf SetItems)
                Me.Invoke(d, New Object() {item})
            Else
                JobBuffer.Items.Add(item)
            End If
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Removes the oldest JobBuffer entry, so entries come out in the order SetItems added them. On
    ''' an empty list, RemoveAt(0) throws and the exception is silently caught.
    ''' </summary>
    Public Sub ClearItem()
        Dim d As ClearRemote
        Try
            If Me.InvokeRequired Then
                d = New ClearRemote(AddressOf ClearItem)
                Me.Invoke(d, New Object() {New Object})
            Else
                JobBuffer.Items.RemoveAt(0)
            End If
        Catch ex As Exception


        End Try
    End Sub

    Private Sub RCListenToNewConnection()

        Try
        Catch
        End Try

        ' RCportN is set from the configuration by IPadapter. A value of 0 turns the remote
        ' listener off entirely.
        If RCportN <> 0 Then

            Try
                ipendpoint.Port = RCportN
                RCserver = New System.Net.Sockets.TcpListener(ipendpoint)
                RCserver.Start()
            Catch
                ' If the port cannot be bound, the method returns without listening.
                If Err.Number <> 0 Then
                Else
                End If
                Exit Sub
            End Try

            ' The loop has no exit. Once the listener has started, this method blocks for good,
            ' and errors during an accept are caught so the loop goes on.
            While (True)
                Try
                    RCclient = RCserver.AcceptTcpClient()

                    ' Each client gets its own Connection, which is recorded in list and handed to
                    ' a new thread as the ParameterizedThreadStart argument.
                    Dim con As Connection = New Connection()

                    con.xstream = RCclient.GetStream()
                    con.xstreamr = New System.IO.StreamReader(con.xstream)

                    list.Add(con)
                    con.xStartupTCP = True


                    Dim t As System.Threading.Thread = New System.Threading.Thread(AddressOf Me.ListenToConnection)
                    t.Start(con)
                Catch
                    Console.WriteLine(" has exit.")
                    client.Close()
                    RCstream.Close()
                    RCstreamr.Close()
                    RCstreamw.Close()

                End Try
            End While
        End If
    End Sub

    ''' <summary>
    ''' Reads lines from one client until it disconnects or an error occurs. Only lines containing
    ''' "IPL" produce a job.
    ''' </summary>
    Private Sub ListenToConnection(ByVal con As Connection)

        While (True)
            Try
                Dim value As String
                ' In VB string comparison, a Nothing from ReadLine at end of stream equals "", so
                ' a closed stream falls into the disconnect branch.
                value = UCase(con.xstreamr.ReadLine())

                If value <> "" Then
                    If InStr(value, "IPL", CompareMethod.Binary) > 0 Then
                        Dim p As Integer
                        ' Trims the line so it starts at "IPL", keeping at most 225 characters.
                        ' For example, "XX IPL123 END" becomes "IPL123 END", the first space is at
                        ' 7, and Mid(value, 4, 3) gives "123". A line with no space after the
                        ' marker adds nothing.
                        value = Mid(value, InStr(value, "IPL", CompareMethod.Binary), 225)
                        p = InStr(value, " ", CompareMethod.Binary)
                        If p > 0 Then
                            value = Mid(value, 4, p - 4)
                            SetItems(value)
                        End If
                    End If

                    Continue While
                Else

                    ' we're disconnected.
                    RCclient.Close()
                    con.xstreamr.Close()
                    RCt.Abort()
                End If
            Catch
                ' On any read failure, the connection is taken out of the shared list before the
                ' streams are closed, and the loop ends.
                list.Remove(con)
                RCclient.Close()
                con.xstreamr.Close()
                RCt.Abort()
                Exit While
            End Try
        End While
    End Sub

    Public Sub IPadapter()

        Dim colAdapters, objAdapter As Object

        Try
            Dim wmi As Object = GetObject("winmgmts:")
            colAdapters = wmi.execquery _
            ("SELECT * FROM Win32_NetworkAdapterConfiguration " & _
            "WHERE IPEnabled = True")

            RCjustOne = False


            For Each objAdapter In colAdapters

                If Not RCjustOne Then
                    Konfig.OwnTCP.Text = objAdapter.IPAddress(0)
                    Konfig.OwnTCP.Text.Trim()
                    If Konfig.OwnTCP.Text <> "0.0.0.0" Then
                        RCjustOne = True
                    End If
                End If
            Next

            ' Val turns non-numeric text into 0, which later stops RCListenToNewConnection from
            ' listening.
            RCportN = Val(Konfig.RCport.Text)
            If RCportN <> 0 Then
                RCjustOne = True
                LabRC.Visible = True
            End If
        Catch ex As Exception

            If Err.Number <> 0 Then
                ' Errors are appended to a log under Pfad using file number 99, the same number
                ' Meldung uses.
                FileOpen(99, Pfad + "iQM_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                PrintLine(99, Now & " Warning:" & Str(Err.Number) & " error in reading network adapters")
                FileClose(99)
            End If

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Drives the playback display on every tick, and only while the player is playing, as set in
    ''' MediaPlayer1_PlayStateChange. Any exception is logged through Meldung.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If DoAussLoop Then
                ' When AussVon < AussBis, reaching AussBis jumps back to AussVon, which repeats
                ' the range. Otherwise the span between the two is skipped: with AussVon = 30 and
                ' AussBis = 10, position 15 jumps to 30.
                If AussVon < AussBis Then
                    If RecPosition2.Value >= AussBis Then
                        RecPosition2.Value = AussVon
                        Slidepos()
                    End If
                ElseIf RecPosition2.Value > AussBis And RecPosition2.Value < AussVon Then
                    RecPosition2.Value = AussVon
                    Slidepos()
                End If
            End If

            ' Peak values in 0..1 become whole percentages. Channels 0 and 1 feed Lev2 and Lev3.
            Lev1 = CInt(Int(device.AudioMeterInformation.MasterPeakValue * 100))
            Lev2 = CInt(Int(device.AudioMeterInformation.GetChannelsPeakValue()(0) * 100))
            Lev3 = CInt(Int(device.AudioMeterInformation.GetChannelsPeakValue()(1) * 100))

            ' Doubling can push a level past 100. The meter code below clamps such a value to 100
            ' and shows the excess on OverFlowBar.
            If PegelMalZwei Then
                Lev1 = Lev1 * 2
                Lev2 = Lev2 * 2
                Lev3 = Lev3 * 2
            End If

            If Lev1 >= 0 Then
                ' Above 98 the bar is pinned at 100 and the peak lamp turns red. For example, a
                ' doubled level of 120 sets OverFlowBar to 22.
                If Lev1 > 98 Then
                    VerticalProgressBAR1.Value = 100
                    Peak1.BackColor = Color.Red
                    OverFlowBar.Value = Lev1 - 98
                Else
                    ' Adds 1 so the bar runs from 1 to 99. The lamp is reset only if it was red,
                    ' so other colours set elsewhere are left alone.
                    VerticalProgressBAR1.Value = Lev1 + 1
                    OverFlowBar.Value = 100
                    If Peak1.BackColor = Color.Red Then
                        Peak1.BackColor = Color.Black
                    End If
                End If
            End If

            If Lev2 >= 0 Then
                If Lev2 > 98 Then
                    VerticalProgressBAR2.Value = 100
                    Peak2.BackColor = Color.Red
                Else
                    VerticalProgressBAR2.Value = Lev2 + 1
                    If Peak2.BackColor = Color.Red Then
                        Peak2.BackColor = Color.Black
                    End If
                End If
            End If

            If Lev3 >= 0 Then
                If Lev3 > 98 Then
                    VerticalProgressBAR3.Value = 100
                    Peak3.BackColor = Color.Red
                Else
                    VerticalProgressBAR3.Value = Lev3 + 1
                    If Peak3.BackColor = Color.Red Then
                        Peak3.BackColor = Color.Black
                    End If
                End If
            End If

            Playcnt = MediaPlayer1.Ctlcontrols.currentPosition
            ' Shows hundredths of a second: 12.347 gives Playsec 12 and "34". Positions of 32000 s
            ' or more show "00".
            If Playcnt < 32000 Then
                Playsec = CInt(Int(Playcnt))
                PHun.Text = Int((Playcnt - Playsec) * 100).ToString("00")
            Else
                PHun.Text = "00"
            End If

            ' The transcription mode follows the active channel. State 0 picks the louder channel.
            ' After that, playback pauses and switches to the other channel when that channel
            ' rises above the TransProgressBAR threshold while the current one is below 10.
            If TransS Then
                Select Case TraChannel
                    Case 0
                        If Lev2 > Lev3 Then
                            TraChannel = 1
                            Dictate.LC.BackColor = Color.GreenYellow
                            Dictate.RC.BackColor = Color.Gray
                        Else
                            TraChannel = 2
                            Dictate.RC.BackColor = Color.GreenYellow
                            Dictate.LC.BackColor = Color.Gray
                        End If
                    Case 1
                        If Lev3 > TransProgressBAR.Value AndAlso Lev2 < 10 Then
                            TraChannel = 2
                            PressPause()
                            Dictate.RC.BackColor = Color.GreenYellow
                            Dictate.LC.BackColor = Color.Gray
                        End If
                    Case 2
                        If Lev2 > TransProgressBAR.Value AndAlso Lev3 < 10 Then
                            TraChannel = 1
                            PressPause()
                            Dictate.LC.BackColor = Color.GreenYellow
                            Dictate.RC.BackColor = Color.Gray
                        End If
                End Select
            End If

            ' This must come before the count-down branch, which overwrites Playcnt with the
            ' remaining time.
            RecPosition2.Value = CInt(Playcnt)
            Dictate.TrackBar2.Value = RecPosition2.Value

            If DownCNT Then
                Playcnt = TrackDuration - Playcnt
                If Playcnt >= 0 Then
                    ' Splits seconds into h:m:s. For example, 3725.4 gives 1 hour, Int(62.09) - 60
                    ' = 2 minutes and 5 seconds, shown as 01:02:05.
                    Playhour = CInt(Int(Playcnt / 3600))
                    PlayMin = CInt(Int(Playcnt / 60) - 60 * Playhour)
                    Playsec = CInt(Int(Playcnt - 3600 * Playhour - 60 * PlayMin))
                    Phour.Text = Playhour.ToString("00")
                    Pmin.Text = PlayMin.ToString("00")
                    Psec.Text = Playsec.ToString("00")
                    Psign.Text = "-"
                End If
            Else
                Playhour = CInt(Int(Playcnt / 3600))
                PlayMin = CInt(Int(Playcnt / 60) - 60 * Playhour)
                Playsec = CInt(Int(Playcnt - 3600 * Playhour - 60 * PlayMin))
                Phour.Text = Playhour.ToString("00")
                Pmin.Text = PlayMin.ToString("00")
                Psec.Text = Playsec.ToString("00")
                Psign.Text = ""
            End If

            ' Every 10 ticks PlPP advances through 1, 2, 3 and 4, and case 4 resets it to 0, so
            ' the picture boxes cycle as an animation.
            Gag = Gag + 1
            If Gag > 9 Then
                PlPP = PlPP + 1
                Select Case PlPP
                    Case 4
                        PictureBox11.Visible = True
                        PictureBox10.Visible = False
                        PlPP = 0
                    Case 3
                        PictureBox10.Visible = False
                        PictureBox9.Visible = False
                    Case 2
                        PictureBox10.Visible = True
                        PictureBox9.Visible = False
                    Case 1
                        PictureBox9.Visible = True
                        PictureBox10.Visible = False
                        PictureBox11.Visible = False
                    Case Else
                        PlPP = 0
                End Select
                Gag = 0
            End If
        Catch ex As Exception
            Meldung("Error in Media Player " & Str(Err.Number), True)
        End Try
    End Sub

    ''' <summary>
    ''' Playing enables Timer1, while paused or stopped disables it. The first Playing event after a
    ''' start sets up the duration display and slider ranges once, because PlayerStart is then
    ''' cleared.
    ''' </summary>
    Private Sub MediaPlayer1_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles MediaPlayer1.PlayStateChange
        Dim hours, minutes, seconds As Integer
        Try
            Select Case e.newState
                Case WMPLib.WMPPlayState.wmppsStopped
                    Timer1.Enabled = False
                    ' A natural stop with the loop LED lit starts the next round through NRecPlay.
                    ' A stop made by PressStop sets PlayerManualStop, so it goes to StopPlayer
                    ' instead.
                    If Not PlayerManualStop And LedLoop.BackColor = Color.GreenYellow Then
                        ActualClip = ""
                        NRecPlay()
                    Else
                        inPlay = False
                        StopPlayer()
                    End If
                Case WMPLib.WMPPlayState.wmppsPlaying
                    If PlayerStart Then
                        Status.Text = "Play"
                        TrackDuration = CInt(MediaPlayer1.currentMedia.duration)
                        ' Formats the duration. For example, 3725 s gives 62 minutes, then 1 hour,
                        ' 2 minutes and 5 seconds, shown as "01:02:05".
                        seconds = TrackDuration
                        minutes = CInt(Int(seconds / 60))
                        hours = CInt(Int(minutes / 60))
                        minutes = minutes - hours * 60
                        seconds = seconds - 60 * minutes - 3600 * hours
                        LabMaxDur2.Text = hours.ToString("00") & ":" & minutes.ToString("00") & ":" & seconds.ToString("00")
                        ' The slider maximum matches the duration so that Timer1_Tick can set
                        ' RecPosition2.Value from the current position.
                        RecPosition2.Maximum = CInt(MediaPlayer1.currentMedia.duration)
                        Dictate.TrackBar2.Maximum = RecPosition2.Maximum
                        PlayerStart = False
                        inPlay = True
                        LedPlay.BackColor = Color.GreenYellow
                        GLswitch(False)
                        LedPause.BackColor = Color.Gray
                    End If
                    Timer1.Enabled = True
                Case WMPLib.WMPPlayState.wmppsPaused
                    Timer1.Enabled = False
                    Status.Text = "Paused"
                    LedPlay.BackColor = Color.Gray
                    GLswitch(False)
                    LedPause.BackColor = Color.GreenYellow
            End Select
        Catch ex As Exception
            Meldung("Error in Player Status Chenage " & Str(Err.Number), True)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a timestamped line to a log file in the working directory. Closing number 99 first
    ''' avoids a clash if the number is still open, and On Error Resume Next keeps logging failures
    ''' silent.
    ''' </summary>
    Public Sub Meldung(ByVal Mess As String, ByVal type As Boolean)
        On Error Resume Next
        FileClose(99)
        FileOpen(99, "iPlay_Sys_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
        PrintLine(99, CStr(Now) & " " & Mess)
        FileClose(99)
    End Sub

    ''' <summary>
    ''' Toggles between pause and play based on inPause.
    ''' </summary>
    Private Sub Pause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pause.Click
        If Not inPause Then
            PressPause()
        Else
            PressPlay()
        End If
    End Sub

    Private Sub PressPause()
        Try
            inPlay = False
            Dictate.ButPlay.Text = "PLAY"
            ' inPlay and the button text change even when no URL is loaded, but the player is left
            ' alone and inPause stays unchanged.
            If OrgUrl.Text = "" Then
                Exit Sub
            End If
            LedPlay.BackColor = Color.Gray
            GLswitch(False)
            LedPause.BackColor = Color.GreenYellow
            MediaPlayer1.Ctlcontrols.pause()
            inPause = True
        Catch ex As Exception
            Me.Meldung("Error " & Err.Number.ToString() & " in Pause Key", True)
        End Try
    End Sub

    Private Sub ButStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButStop.Click
        PressStop()
    End Sub

    Private Sub PressStop()
        ' The flag tells MediaPlayer1_PlayStateChange that this stop was deliberate, so the loop
        ' restart is skipped.
        PlayerManualStop = True
        inPause = False
        inPlay = False
        StopPlayer()
    End Sub

End Class
