' Switches the main form between a call-record view and a plain media-player view, and runs the
' archive mode, the recall list window, note saving, the volume and balance sliders, stepping
' through MainLog, a waveform drawing and the transcription window. The shared flags JustPlayer,
' ArchievEin, TransS, SMyVol and MuteSwitch decide which branch each handler takes. Entering
' archive mode copies Periode, StoreRoot and BrowseDir.Text into temporary fields, and leaving
' restores them, so the two must alternate. The transcription buttons ButDic and Button1 share the
' Dictate window and reset each other's state. The recall list and this form exchange positions
' through DockMyWin and the file iQMRRliste.txt.
Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.SearchOption
Imports System.IO.Path
Imports System.Net.Sockets

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lays out the form for the mode already held in JustPlayer; the flag is only read here, so
    ''' the caller sets it first. False gives the record view and True gives the player view, and
    ''' each branch undoes what the other shows or hides.
    ''' </summary>
    Public Sub JustSwitch()




        If JustPlayer = False Then

            Button1.Visible = True
            ButDic.Visible = True
            LedCon.Visible = True
            LedDic.Visible = True

            InstantPlay.Visible = True
            SOS_Play.Visible = True
            ' The archive controls are only touched when backups are allowed, so otherwise their
            ' visibility stays as it was.
            If AllowBackup = True Then
                Archiv.Visible = True
                LedArchiv.Visible = True
            End If
            Period.Visible = True
            PictureBoxMonat.Visible = True
            PictureBoxTag.Visible = True
            TagFilter.Visible = True
            ATNPB.Visible = True
            BTNPB.Visible = True
            AFilter.Visible = True
            BFilter.Visible = True


            ' These sizes pair with 507, (855, 476) and (12, 480) in the player branch, so the
            ' logo and label stay at the bottom edge; change both sets together.
            Me.Height = 676
            innoLogo.Location = New Point(855, 644)
            innoVRLabel.Location = New Point(12, 647)

            ' When note editing is not enabled, EditNote keeps its current visibility, which after
            ' player mode is hidden.
            If Konfig.NoteEdit.Checked = True Then
                EditNote.Visible = True
            Else
            End If

            NoteText.Visible = True
            NoteLabel.Visible = True

            LedJustPlazt.BackColor = Color.Gray
            ' The player branch writes filter texts such as "*.*" onto these same buttons, so the
            ' texts are cleared and the images are put back.
            IOio.Text = ""
            IOin.Text = ""
            IOout.Text = ""

            LedVideo.Visible = False
            AbisZ.Text = ""

            AbisZ.BackgroundImage = My.Resources.AZ1
            IOio.BackgroundImage = My.Resources.IO1
            IOin.BackgroundImage = My.Resources.IN1
            IOout.BackgroundImage = My.Resources.OUT1


            ToolTip1.SetToolTip(AbisZ, "Sort order (oldest record first or newest record first)")
            ToolTip1.SetToolTip(IOio, "Display incoming and outgoing calls")
            ToolTip1.SetToolTip(IOin, "Display just incoming calls")
            ToolTip1.SetToolTip(IOout, "Display just outgoing calls")

            ToolTip1.SetToolTip(LedIoIo, "Display incoming and outgoing calls")
            ToolTip1.SetToolTip(LedIoIn, "Display just incoming calls")
            ToolTip1.SetToolTip(LedIoOut, "Display just outgoing calls")


            BrowseFolder.Visible = False
            BrowseDir.Visible = False
            ListView1.Visible = True

            NoteLabel1.Visible = True
            PictureBox1.BackgroundImage = My.Resources.ACallerOUT
            PictureBox2.BackgroundImage = My.Resources.BCallerOUT1
            PictureBox12.BackgroundImage = My.Resources.TTA1

            ToolTip1.SetToolTip(LabCaller, "Internal user (observe call direction indication)")
            ToolTip1.SetToolTip(PictureBox1, "Internal user (observe call direction indication)")
            ToolTip1.SetToolTip(LabCalled, "External user (observe call direction indication)")
            ToolTip1.SetToolTip(PictureBox2, "External user (observe call direction indication)")

            ToolTip1.SetToolTip(LabTTA, "Time to Answer (ringing time)")
            ToolTip1.SetToolTip(PictureBox12, "Time to Answer (ringing time)")

            VideoSwitch = False

        Else

            ' Setting TransS to True first makes Button1_Click_1 take its closing branch, so the
            ' click below always hides Dictate and the transcription controls and leaves TransS
            ' False, whatever the earlier state was.
            TransS = True


            Button1.PerformClick()

            Button1.Visible = False
            ButDic.Visible = False
            LedCon.Visible = False
            LedDic.Visible = False

            InstantPlay.Visible = False
            SOS_Play.Visible = False
            If AllowBackup = True Then
                Archiv.Visible = False
                LedArchiv.Visible = False
            End If
            Period.Visible = False
            PictureBoxMonat.Visible = False
            PictureBoxTag.Visible = False
            TagFilter.Visible = False
            ATNPB.Visible = False
            BTNPB.Visible = False
            AFilter.Visible = False
            BFilter.Visible = False

            ' Shrinks the form to hide the record-only area below the list.
            Me.Height = 507
            innoLogo.Location = New Point(855, 476)
            innoVRLabel.Location = New Point(12, 480)
            EditNote.Visible = False
            NoteText.Visible = False
            NoteLabel.Visible = False

            LedJustPlazt.BackColor = Color.GreenYellow

            IOio.BackgroundImage = Nothing
            IOin.BackgroundImage = Nothing
            IOout.BackgroundImage = Nothing
            AbisZ.BackgroundImage = Nothing

            ' The direction buttons are reused as file-type filters, so their images are removed
            ' and short texts are shown instead.
            IOio.Text = "*.*"
            IOin.Text = ".wav"
            IOout.Text = "AUD"
            JustPlay.Visible = True
            LedJustPlazt.Visible = True
            LedVideo.Visible = True
            AbisZ.Text = "VID"


            ToolTip1.SetToolTip(AbisZ, "Display just Video Files")
            ToolTip1.SetToolTip(IOio, "Display all files")
            ToolTip1.SetToolTip(IOin, "Display just wave files")
            ToolTip1.SetToolTip(IOout, "Display just Audio files")

            ToolTip1.SetToolTip(LedIoIo, "Display all files")
            ToolTip1.SetToolTip(LedIoIn, "Display just wave files")
            ToolTip1.SetToolTip(LedIoOut, "Display just mp3 files")

            BrowseFolder.Visible = True
            BrowseDir.Visible = True
            ListView1.Visible = False

            NoteLabel1.Visible = False
            PictureBox1.BackgroundImage = My.Resources.ArtistAlbum
            PictureBox2.BackgroundImage = My.Resources.TrackTitel
            PictureBox12.BackgroundImage = My.Resources.PlaylistSelect2

            ToolTip1.SetToolTip(LabCaller, "Artist")
            ToolTip1.SetToolTip(PictureBox1, "Artist")
            ToolTip1.SetToolTip(LabCalled, "Album")
            ToolTip1.SetToolTip(PictureBox2, "Album")

            ToolTip1.SetToolTip(LabTTA, "Track and Title")
            ToolTip1.SetToolTip(PictureBox12, "Track and Title")

            LabOriginal.BackColor = Color.Gray
            Labunknown.BackColor = Color.OrangeRed
            LabMani.BackColor = Color.Gray

        End If

        ' Lets the pending layout and paint messages run before the caller continues.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Any error goes on to the next line. BrowseRecords runs even when the dialog is cancelled, so
    ''' the list is reloaded from the unchanged folder.
    ''' </summary>
    Private Sub BrowseFolder_Click(sender As Object, e As EventArgs) Handles BrowseFolder.Click
        On Error Resume Next

        FolderBrowserDialog1.SelectedPath = BrowseDir.Text
        Dim ergebnis As DialogResult = FolderBrowserDialog1.ShowDialog()
        If ergebnis = Windows.Forms.DialogResult.OK Then
            BrowseDir.Text = FolderBrowserDialog1.SelectedPath
            ' Mid gets the last character; for example "C:\Music" ends in "c", so it becomes
            ' "C:\Music\". Button5_Click appends file names straight onto this text, so the
            ' backslash is needed.
            If Mid(BrowseDir.Text, Len(BrowseDir.Text), 1) <> "\" Then
                BrowseDir.Text = BrowseDir.Text & "\"
            End If
        End If

        BrowseRecords()

    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click


    End Sub

    ''' <summary>
    ''' The link counts as enabled only when a port is configured. iQMLinkOK is set in both cases,
    ''' but the button colour changes only when the link is enabled.
    ''' </summary>
    Private Sub iQMLink_Click(sender As Object, e As EventArgs) Handles iQMLink.Click
        If Konfig.iSSPort.Text = "" Then
            iQMEneabled = False
        Else
            iQMEneabled = True
        End If

        If iQMEneabled = True Then iQMLink.BackColor = Color.DimGray
        iQMLinkOK = True

    End Sub

    ''' <summary>
    ''' Toggles the recall list window. Opening goes through RRLs. Closing saves the window position
    ''' for RRLs to read back.
    ''' </summary>
    Private Sub iQMLIst_Click(sender As Object, e As EventArgs) Handles iQMLIst.Click
        On Error Resume Next
        If RRliste.Visible = False Then
            RRLs()
            DockMyWin()
            iQMlistLed.BackColor = Color.GreenYellow
        Else
            DockMyWin()
            RRliste.Visible = False
            iQMlistLed.BackColor = Color.Gray

            ' Windows reports X = -32000 for a minimized window, so that position is not saved.
            If RRliste.Location.X <> -32000 Then
                FileClose(88)
                ' File number 88 is closed first, in case it is still open. X is written before Y,
                ' the order RRLs reads them back.
                FileOpen(88, Pfad & "iQMRRliste.txt", OpenMode.Output)
                PrintLine(88, RRliste.Location.X)
                PrintLine(88, RRliste.Location.Y)
                FileClose(88)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Docks the list, or restores the saved position when it is not docked. It then rebuilds the
    ''' empty grid, shows the window and asks the server for the list with "70SendRecallList".
    ''' </summary>
    Public Sub RRLs()
        DockMyWin()

        ' The saved position is used only when the list is not docked to the form and was saved.
        If Docking = False And My.Computer.FileSystem.FileExists(Pfad & "iQMRRliste.txt") Then
            FileClose(88)
            FileOpen(88, Pfad & "iQMRRliste.txt", OpenMode.Input)

            ' Val returns 0 for a line that is not numeric, so unreadable content places the
            ' window at that coordinate.
            Dim XP As Integer = CInt(Val(LineInput(88)))
            Dim YP As Integer = CInt(Val(LineInput(88)))
            FileClose(88)

            ' Pulls a position that is off the screen back inside it; for example a saved X of
            ' 2000 with SchirmMaxX 1920 becomes 1820. Values equal to the maximum are kept.
            If XP > SchirmMaxX Then XP = SchirmMaxX - 100
            If YP > SchirmMaxY Then YP = SchirmMaxY - 100
            RRliste.Location = New Point(XP, YP)
        End If

        ' Columns are cleared before they are added, so opening the list again does not add a
        ' second set of four columns.
        RRliste.MisCal.Items.Clear()

        With RRliste.MisCal
            .Columns.Clear()
            .Items.Clear()
            .View = View.Details
            .Columns.Add("Caller", 130, HorizontalAlignment.Left)
            .Columns.Add("Called", 120, HorizontalAlignment.Left)
            .Columns.Add("Agent", 130, HorizontalAlignment.Center)
            .Columns.Add("Callback", 120, HorizontalAlignment.Center)

        End With

        RRliste.Show()
        RRliste.Focus()
        iQMlistLed.BackColor = Color.GreenYellow
        iqmSendToServer("70SendRecallList")

    End Sub
    Private Sub Form1_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        DockMyWin()
    End Sub

    ''' <summary>
    ''' Places the recall list against the form's right edge at the same top. For example, a form at
    ''' (100, 50) that is 900 wide puts the list at (1000, 50). A minimized form (X = -32000) is
    ''' skipped so the list is not moved off the screen.
    ''' </summary>
    Private Sub DockMyWin()
        If Docking And Me.Location.X <> -32000 Then
            RRliste.Location = New Point(Me.Location.X + Me.Width, Me.Location.Y)
        End If
    End Sub
    Private Sub RightVolume_Scroll(sender As Object, e As ScrollEventArgs)
        LeftVolume2.Value = 0
        leftVal.Text = "0"
        Set_Balance()
    End Sub

    Private Sub LeftVolume_Scroll(sender As Object, e As ScrollEventArgs)
        RightVolume2.Value = 0
        RightVal.Text = "0"
        Set_Balance()
    End Sub

    Private Sub RecPosition2_Scroll(sender As Object, e As ScrollEventArgs) Handles RecPosition2.Scroll
        Slidepos()
    End Sub

    ''' <summary>
    ''' The Tag holds the saved text, so unchanged text is not written again.
    ''' </summary>
    Private Sub EditNote_Click(sender As Object, e As EventArgs) Handles EditNote.Click


        ' The Tag holds the note as loaded or last saved, so an unchanged note is not written again.
        If NoteText.Text <> NoteText.Tag Then
            NoteText.Tag = NoteText.Text
            NoteSchreiben()
        End If

    End Sub


    ''' <summary>
    ''' Empty text deletes the note file instead of writing an empty one. Print writes the text
    ''' without adding a line break. Any failure, including a delete or write error, only sets the
    ''' status text.
    ''' </summary>
    Private Sub NoteSchreiben()
        Try

            If NoteText.Text = "" Then
                My.Computer.FileSystem.DeleteFile(NoteDatei)
            Else
                FileOpen(2, NoteDatei, OpenMode.Output)
                Print(2, NoteText.Text)
                FileClose(2)
            End If

        Catch ex As Exception
            Status.Text = "Error in writing Notes"
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The player's volume takes the slider value (0 to 100) directly. The label shows 50 as "0", 0
    ''' as "-", and any other value as value minus 100; for example 80 shows "-20" and 100 shows
    ''' "0".
    ''' </summary>
    Private Sub Volsumme2_Scroll(sender As Object, e As EventArgs) Handles Volsumme2.Scroll
        Try
            MediaPlayer1.settings.volume = Volsumme2.Value

            Select Case Volsumme2.Value
                Case 50
                    VolVal.Text = "0"
                Case 0
                    VolVal.Text = "-"
                Case Else
                    VolVal.Text = -(100 - Volsumme2.Value).ToString
            End Select

            ' Moving the slider by hand ends the personal-volume state and clears the mute flag
            ' and the mute button colour.
            LedMyV.BackColor = Color.Gray
            SMyVol = False
            MuteSwitch = False
            ButMute.BackColor = Color.DimGray

        Catch ex As Exception
            Meldung("Error " & Err.Number.ToString & " in Volume Track", True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Moving one balance slider puts the other back to centre (50), so only one side is ever off
    ''' centre. The label maps 0 to 50 onto "-" to "0"; for example 30 gives -(100 - 60) = "-40".
    ''' </summary>
    Private Sub RightVolume2_Scroll(sender As Object, e As EventArgs) Handles RightVolume2.Scroll
        LeftVolume2.Value = 50
        leftVal.Text = "0"

        Select Case RightVolume2.Value
            Case 50
                RightVal.Text = "0"
            Case 0
                RightVal.Text = "-"
            Case Else
                RightVal.Text = -(100 - RightVolume2.Value * 2).ToString
        End Select

        ' Set_Balance reads both slider values after they were set here.
        Set_Balance()

        LedMyV.BackColor = Color.Gray
        SMyVol = False

    End Sub

    ''' <summary>
    ''' Mirror of the right slider: the right slider goes to centre. For example, a left value of 20
    ''' gives "-60".
    ''' </summary>
    Private Sub LeftVolume2_Scroll(sender As Object, e As EventArgs) Handles LeftVolume2.Scroll
        RightVolume2.Value = 50
        RightVal.Text = "0"
        Select Case LeftVolume2.Value
            Case 50
                leftVal.Text = "0"
            Case 0
                leftVal.Text = "-"
            Case Else
                leftVal.Text = -(100 - LeftVolume2.Value * 2).ToString
        End Select

        Set_Balance()

        LedMyV.BackColor = Color.Gray
        SMyVol = False

    End Sub

    ''' <summary>
    ''' Sets the player's volume and balance and the three labels from the sliders, as their
    ''' Scroll handlers do, after code set the sliders: setting Value raises no Scroll.
    ''' </summary>
    Private Sub ReglerUebernehmen()
        MediaPlayer1.settings.volume = Volsumme2.Value
        VolVal.Text = If(Volsumme2.Value = 50, "0", If(Volsumme2.Value = 0, "-", CStr(Volsumme2.Value - 100)))
        ' For the balance labels the formula itself gives "0" at 50 (50 * 2 - 100), so no separate
        ' case is needed.
        leftVal.Text = If(LeftVolume2.Value = 0, "-", CStr(LeftVolume2.Value * 2 - 100))
        RightVal.Text = If(RightVolume2.Value = 0, "-", CStr(RightVolume2.Value * 2 - 100))
        Set_Balance()
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs)
        Volsumme2.Value = 100
    End Sub
    ''' <summary>
    ''' Toggles archive mode. Entering forces JustPlayer to False, stores the current period, store
    ''' root and folder in the temporary fields, and points them at the backup path. Leaving
    ''' restores them and calls FillPeriod. Any exception ends the method with no message, and the
    ''' steps already done stay in effect.
    ''' </summary>
    Private Sub Archiv_Click(sender As Object, e As EventArgs) Handles Archiv.Click
        Try

            If ArchievEin = False Then
                ArchievEin = True
                JustPlayer = False
                Period.Visible = False
                S_Monat.Visible = True
                Period.Width = 51
                Period.Visible = True

                InstantPlay.Visible = False
                SOS_Play.Visible = False
                ' These temporary copies are overwritten on each entry, so they only hold the
                ' values from the most recent switch into archive mode.
                PerioTmp = Periode
                StoreRTtmp = StoreRoot

                StoreRoot = Konfig.BUPath.Text
                Periode = ""
                InstantPlay.Tag = ""

                JustPlay.Visible = False
                LedJustPlazt.Visible = False
                SOS_Play.BackColor = Color.Gray
                LedJustPlazt.BackColor = Color.Gray
                LedArchiv.BackColor = Color.GreenYellow
                LedShow.Visible = False
                MLdel.Visible = False
                MLauss.Visible = False

                ' Unbinding MainLog keeps the old period's entries from staying visible under the
                ' new root.
                MainLog.DataSource = Nothing
                Period.Items.Clear()
                Period.Items.Add("")

                ' Adds a blank first entry and the years 2013 to 2099, which is 87 years.
                For ycX As Integer = 2013 To 2099
                    Period.Items.Add(ycX.ToString)
                Next ycX

                S_Monat.Items.Clear()
                S_Monat.Items.Add("")
                For mcX As Integer = 1 To 12
                    ' The "00" format gives two-digit months, "01" to "12".
                    S_Monat.Items.Add(mcX.ToString("00"))
                Next


                Period.Text = ""
                BrowseDtmp = BrowseDir.Text

                BrowseDir.Text = Konfig.BUPath.Text

            Else
                ArchievEin = False
                LedArchiv.BackColor = Color.Gray
                Period.Visible = False
                S_Monat.Visible = False
                Period.Width = 83

                Periode = PerioTmp
                StoreRoot = StoreRTtmp

                InstantPlay.Visible = True
                ' JustPlay and its LED come back only when normal audio is enabled in the
                ' configuration.
                If Konfig.NormAudio.Checked = True Then
                    JustPlay.Visible = True
                    LedJustPlazt.Visible = True
                End If

                SOS_Play.Visible = True
                InstantPlay.Visible = True
                LedShow.Visible = True
                If Konfig.AlDelete.Checked Then
                    MLdel.Visible = True
                Else
                    MLdel.Visible = False
                End If

                If Konfig.AllCutOut.Checked Then
                    MLauss.Visible = True
                Else
                    MLauss.Visible = False
                End If
                MainLog.DataSource = Nothing
                Period.Text = Periode

                Period.Visible = True
                BrowseDir.Text = BrowseDtmp
                FillPeriod()

            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between full volume and the slider settings saved in the Tags, and uses Button3.Tag
    ''' = "100" to mark the full-volume state. Setting Value raises no Scroll, so ReglerUebernehmen
    ''' applies the values.
    ''' </summary>
    Private Sub Button3_Click_2(sender As Object, e As EventArgs) Handles Button3.Click
        If Button3.Tag = "100" Then
            Button3.Tag = ""
            ' The personal-volume LED turns green again only if that state was active before.
            If SMyVol = True Then LedMyV.BackColor = Color.GreenYellow
            LeftVolume2.Value = LeftVolume2.Tag
            RightVolume2.Value = RightVolume2.Tag
            Volsumme2.Value = Volsumme2.Tag
            ReglerUebernehmen()
        Else
            LeftVolume2.Tag = LeftVolume2.Value
            RightVolume2.Tag = RightVolume2.Value
            Volsumme2.Tag = Volsumme2.Value
            LeftVolume2.Value = 50
            Volsumme2.Value = 100
            RightVolume2.Value = 50
            LedMyV.BackColor = Color.Gray
            Button3.Tag = "100"
            ReglerUebernehmen()
            ' ReglerUebernehmen writes "0" for the value 100 (100 - 100), so the label is
            ' overwritten with "100" afterwards.
            VolVal.Text = "100"
        End If

        ' When MuteSwitch is set, the mute button is clicked so its handler runs after the volume
        ' change.
        If MuteSwitch = True Then ButMute.PerformClick()

    End Sub

    ''' <summary>
    ''' Stores the current slider values as the personal volume, saves them with
    ''' UserParameterSichern, and then applies them with SetMyVolume.
    ''' </summary>
    Private Sub SetMyVol_Click(sender As Object, e As EventArgs) Handles SetMyVol.Click
        SMyVol = True
        MyVolVal = Volsumme2.Value
        MyleftVal = LeftVolume2.Value
        MyRightVal = RightVolume2.Value

        UserParameterSichern()

        SetMyVolume()

    End Sub

    Private Sub MyVol_Click(sender As Object, e As EventArgs) Handles MyVol.Click
        SMyVol = True
        SetMyVolume()
        If MuteSwitch = True Then ButMute.PerformClick()
    End Sub

    ''' <summary>
    ''' Moves the MainLog selection one entry down, copies the entry to OrgUrl, and then runs
    ''' StringDisplay, PressEE and PressPlay in that order. Errors end the method with no message.
    ''' </summary>
    Private Sub NextIndexPlay()
        Try

            Dim sx As Integer = MainLog.SelectedIndex
            ' With 5 entries and index 4 selected, 5 is not less than 5, so nothing happens at the
            ' last entry.
            If sx + 1 < MainLog.Items.Count Then
                sx = MainLog.SelectedIndex
                ' Unselecting the old entry after choosing the new one makes SelectedItems(0) return
                ' only the newly chosen entry; a bound list that is emptied would select its first
                ' entry. At the last entry nothing happens; there is no wrap to the start.
                MainLog.SelectedIndex = sx + 1
                MainLog.SetSelected(sx, False)
                OrgUrl.Text = MainLog.SelectedItems(0).ToString

                StringDisplay()
                PressEE()
                PressPlay()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of NextIndexPlay going up the list. At index 0 the check -1 &gt; -1 fails, so nothing
    ''' happens and there is no wrap to the end.
    ''' </summary>
    Private Sub PrevIndexPlay()
        Try
            Dim sx As Integer = MainLog.SelectedIndex
            If sx - 1 > -1 Then
                sx = MainLog.SelectedIndex
                MainLog.SelectedIndex = sx - 1
                MainLog.SetSelected(sx, False)
                OrgUrl.Text = MainLog.SelectedItems(0).ToString

                StringDisplay()
                PressEE()
                PressPlay()

            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Reads the selected record with CWAVReader and shows the graph from DrawGraph in picWave.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'Spektrum Analyse des Records

        Dim bm As Bitmap
        Dim TPath As String
        ' The record folder depends on the mode: the archive path, the store path plus the current
        ' period, or the browsed folder, which already ends in a backslash. Without an entry
        ' selected in MainLog nothing is drawn.
        If MainLog.SelectedItems.Count = 0 Then Exit Sub
        If JustPlayer = False Then
            If ArchievEin = True Then
                TPath = Konfig.BUPath.Text & "\"
            Else
                TPath = Konfig.PlStorePath.Text & Periode & "\"
            End If
        Else
            TPath = BrowseDir.Text
        End If

        Dim reader As CWAVReader
        reader = New CWAVReader(TPath & MainLog.SelectedItems(0).ToString)
        bm = DrawGraph(reader.GetSoundDataValue)
        ' The replaced bitmap is disposed before the new one is assigned, because the picture box
        ' does not dispose an image it no longer shows.
        If picWave.Image IsNot Nothing Then picWave.Image.Dispose()
        picWave.Image = bm

    End Sub

    ''' <summary>
    ''' Opens or closes Dictate in the short (87 high) layout without the LC and RC controls, and
    ''' uses ButDic.Tag = "ON" as its on-state. Opening it also turns off the Button1 transcription
    ''' mode and hides that mode's controls.
    ''' </summary>
    Private Sub ButDic_Click(sender As Object, e As EventArgs) Handles ButDic.Click
        Dictate.Height = 87
        'Transkription

        If ButDic.Tag = "" Then
            ButDic.Tag = "ON"
            LedCon.BackColor = Color.GreenYellow
            Dictate.LC.Visible = False
            Dictate.RC.Visible = False

            Dictate.Show()
            Dictate.TopMost = True

            Dictate.TrackBar1.Value = TransProgressBAR.Value
            Dictate.Text = "Record transcription"
            TransS = False
            LedDic.BackColor = Color.Gray
            TransSW.Visible = False
            TransProgressBAR.Visible = False
            TransPictureBox.Visible = False
        Else
            ButDic.Tag = ""
            LedCon.BackColor = Color.Gray
            LedCon.BackColor = Color.Gray
            Dictate.TopMost = False
            Dictate.Hide()

            TransS = False
            LedDic.BackColor = Color.Gray
            TransSW.Visible = False
            TransProgressBAR.Visible = False
            TransPictureBox.Visible = False

        End If

    End Sub

    Public Delegate Sub ClearRemote(ByVal item As String)
    Private Delegate Sub IAddItem(ByVal s As String)
    Private Delegate Sub DAddItem(ByVal s As String)
    Private Delegate Sub RCAddItem(ByVal s As String)

    ''' <summary>
    ''' Groups a network stream, a writer, a reader, a nickname and a startup string for one
    ''' connection.
    ''' </summary>
    Private Structure Connection

        Public xstream As NetworkStream
        Public xstreamw As StreamWriter
        Public xstreamr As StreamReader
        'listeners nickname
        Public nick As String
        Public xStartupTCP As String

    End Structure

    ''' <summary>
    ''' Keeps the progress bar and the Dictate track bar at the same value as this slider.
    ''' </summary>
    Private Sub TransSW_Scroll(sender As Object, e As EventArgs) Handles TransSW.Scroll
        TransProgressBAR.Value = TransSW.Value
        Dictate.TrackBar1.Value = TransProgressBAR.Value
    End Sub

    ''' <summary>
    ''' Toggles transcription mode in the taller (118 high) Dictate layout with LC and RC shown. It
    ''' starts at channel 0 with the slider centred at 50. Closing also clears ButDic.Tag, so both
    ''' Dictate modes end up off.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dictate.Height = 118
        If TransS = False Then
            TransS = True
            Dictate.LC.Visible = True
            Dictate.RC.Visible = True
            TraChannel = 0
            TransSW.Value = 50
            TransProgressBAR.Value = TransSW.Value
            Dictate.TrackBar1.Value = TransProgressBAR.Value
            Dictate.Show()
            Dictate.TopMost = True
            LedDic.BackColor = Color.GreenYellow
            TransSW.Visible = True
            TransProgressBAR.Visible = True
            TransPictureBox.Visible = True
            Dictate.TrackBar1.Value = TransProgressBAR.Value
            Dictate.Text = "Record transcription"
        Else
            Dictate.TopMost = False
            LedCon.BackColor = Color.Gray
            ButDic.Tag = ""
            Dictate.Hide()
            TransS = False
            LedDic.BackColor = Color.Gray
            TransSW.Visible = False
            TransProgressBAR.Visible = False
            TransPictureBox.Visible = False
        End If

    End Sub

End Class
