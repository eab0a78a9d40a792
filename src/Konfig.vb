Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.DirectoryServices
Public Class Konfig
    ''' <summary>
    ''' Set in SetupHeader_MouseDown and added to the screen cursor position in
    ''' SetupHeader_MouseMove to get the new form location. Example: a grab at e.X = 10 on a header
    ''' whose Left is 5 gives X = -15. A later cursor at screen x 300 then puts the form's left edge
    ''' at 285, so the form keeps the grabbed point under the cursor.
    ''' </summary>
    Public mouseOffset As Point
    Public Hts As String
    Public CDRHts As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attached by hand because the MouseDown handler has no Handles clause. It must come after
        ' InitializeComponent, which creates SetupHeader.
        AddHandler SetupHeader.MouseDown, AddressOf SetupHeader_MouseDown
    End Sub

    ''' <summary>
    ''' Keeps minus the point where the window was grabbed, for SetupHeader_MouseMove.
    ''' </summary>
    Private Sub SetupHeader_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The header's own Left and Top are included so the offset is measured from the form's
        ' origin and not from the header's. The form's Location is then the top-left of the form
        ' itself.
        mouseOffset = New Point(-e.X - SetupHeader.Left, -e.Y - SetupHeader.Top)
    End Sub

    ''' <summary>
    ''' Leaves without writing the file, but the controls keep their edited values for this session.
    ''' DecKey still reaches Form1.UserSchluessel, and RestartMode applies the AlCopy, AllCutOut and
    ''' AlDelete boxes. The topmost checks here only set TopMost to True, so unchecking a box does
    ''' not drop topmost until setup_lesen runs.
    ''' </summary>
    Public Sub ExitNoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitNoSave.Click
        If FGmain.Checked = True Then
            Form1.TopMost = True
        End If
        If FGiqm.Checked = True Then
            RRliste.TopMost = True
        End If
        Form1.UserSchluessel = DecKey.Text
        Me.Hide()
        RestartMode()
        Reaarm_Main()
    End Sub

    Private Sub SetupHeader_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SetupHeader.MouseMove
        Dim mousePos As Point
        ' Only a left-button drag moves the window; other buttons are ignored.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Control.MousePosition is in screen coordinates, which is what Location expects for a
            ' top-level form.
            mousePos = Control.MousePosition
            mousePos.Offset(Me.mouseOffset.X, Me.mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the whole settings file from the current controls, then rebuilds live state by
    ''' reading that file back through setup_lesen. Checkboxes are stored as the text "ON" or "OFF"
    ''' before being passed to Form1.AESver, and setup_lesen compares the result of Form1.AESent
    ''' with "ON".
    ''' </summary>
    Public Sub setup_speichern()
        Try
            Form1.Meldung("save setup", False)
            Dim Unicode As New UnicodeEncoding
            ' The relative file name is resolved against the process working directory, and
            ' XmlTextWriter replaces any existing file there. UnicodeEncoding makes the file
            ' UTF-16.
            Dim xmlTW = New XmlTextWriter("iPlayer_Setup.xml", Unicode)
            With xmlTW
                .Formatting = Formatting.Indented
                .Indentation = 4

                .WriteStartDocument()
                .WriteStartElement("Setup")

                ' The element and attribute names written here are matched by exact string in
                ' setup_lesen, so a rename must be made in both methods.
                .WriteStartElement("General")
                If InTask.Checked = True Then
                    .WriteAttributeString("InTask", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("InTask", Form1.AESver("OFF"))
                End If
                .WriteAttributeString("DecKey", Form1.AESver(DecKey.Text))
                .WriteEndElement()

                .WriteStartElement("Player")
                .WriteAttributeString("PlayerName", Form1.AESver(PlayerName.Text))
                .WriteAttributeString("PlStorePath", Form1.AESver(PlStorePath.Text))
                .WriteAttributeString("BUPath", Form1.AESver(BUPath.Text))
                .WriteAttributeString("myUser", Form1.AESver(myUser.Text))
                .WriteAttributeString("RCport", Form1.AESver(RCport.Text))
                If FGmain.Checked = True Then
                    .WriteAttributeString("FGmain", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("FGmain", Form1.AESver("OFF"))
                End If
                If RecManLog.Checked = True Then
                    .WriteAttributeString("RecManLog", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("RecManLog", Form1.AESver("OFF"))
                End If
                If AlDelete.Checked = True Then
                    .WriteAttributeString("AlDelete", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("AlDelete", Form1.AESver("OFF"))
                End If
                ' The attribute is written as "Alcopy" while the control is AlCopy. setup_lesen
                ' matches the same "Alcopy" spelling, and the Select Case string match is
                ' case-sensitive under the default binary comparison.
                If AlCopy.Checked = True Then
                    .WriteAttributeString("Alcopy", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("Alcopy", Form1.AESver("OFF"))
                End If
                If AllCutOut.Checked = True Then
                    .WriteAttributeString("AllCutOut", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("AllCutOut", Form1.AESver("OFF"))
                End If
                If NormAudio.Checked = True Then
                    .WriteAttributeString("NormAudio", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("NormAudio", Form1.AESver("OFF"))
                End If
                If NoteEdit.Checked = True Then
                    .WriteAttributeString("NoteEdit", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("NoteEdit", Form1.AESver("OFF"))
                End If
                If RCpopup.Checked = True Then
                    .WriteAttributeString("RCpopup", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("RCpopup", Form1.AESver("OFF"))
                End If
                If RCmini.Checked = True Then
                    .WriteAttributeString("RCmini", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("RCmini", Form1.AESver("OFF"))
                End If
                If AllowBackup.Checked = True Then
                    .WriteAttributeString("AllowBackup", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("AllowBackup", Form1.AESver("OFF"))
                End If
                .WriteEndElement()

                .WriteStartElement("Reporting")
                .WriteEndElement()

                .WriteStartElement("Recorder")
                ' The deLp attribute holds PlayerPW.Text; setup_lesen loads it into both PlayerPW
                ' and PlPW2.
                .WriteAttributeString("deLp", Form1.AESver(PlayerPW.Text))
                .WriteAttributeString("RECIPadr", Form1.AESver(RECIPadr.Text))
                .WriteAttributeString("RECPort", Form1.AESver(RECPort.Text))
                .WriteEndElement()

                .WriteStartElement("iQM")
                .WriteAttributeString("CN", Form1.AESver(CN.Text))
                .WriteAttributeString("iSSIPadr", Form1.AESver(iSSIPadr.Text))
                .WriteAttributeString("iSSPort", Form1.AESver(iSSPort.Text))
                If FGiqm.Checked = True Then
                    .WriteAttributeString("FGiqm", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("FGiqm", Form1.AESver("OFF"))
                End If
                If iQMdock.Checked = True Then
                    .WriteAttributeString("iQMdock", Form1.AESver("ON"))
                Else
                    .WriteAttributeString("iQMdock", Form1.AESver("OFF"))
                End If
                .WriteEndElement()

                ' Closing flushes the writer and releases the file, which must happen before
                ' setup_lesen opens the same path for reading.
                .Close()
            End With
            ' Form1 flags, visibility and Form1.StoreRoot are derived only in setup_lesen, so
            ' saving without this re-read would leave the running form on the old settings.
            setup_lesen()
            Form1.PLTimer.Enabled = True
        Catch ex As Exception
            ' On failure, a warning line with the error number is appended to
            ' iRecorder_Event_Log.txt through file number 99. The re-read and the PLTimer restart
            ' are skipped in that case.
            If Err.Number <> 0 Then
                FileOpen(99, "iRecorder_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                PrintLine(99, Now() & " Warning:" & Str(Err.Number) & " <error in Saving Setup")
                FileClose(99)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Holds the stored player password loaded by readPlayerPW. An empty value is treated by
    ''' ExitSave_Click as no password set, so any change is saved without a prompt.
    ''' </summary>
    Public PlPW As String
    ''' <summary>
    ''' Clearing PlPW first means a missing TMP folder, a missing or unreadable SPlayer.xml, or a
    ''' missing S2 attribute all leave it empty. The path is PlStorePath.Text followed directly by
    ''' "TMP", so it relies on a trailing backslash. Example: "D:\Rec\" gives
    ''' "D:\Rec\TMP\SPlayer.xml".
    ''' </summary>
    Public Sub readPlayerPW()
        Try
            PlPW = ""
            Dim DirX As New System.IO.DirectoryInfo(PlStorePath.Text & "TMP")
            If DirX.Exists = False Then Exit Sub
            Dim xmlR As New XmlTextReader(DirX.FullName & "\SPlayer.xml")
            With xmlR
                ' With no resolver, the reader does not fetch external resources such as DTDs
                ' referenced by the file.
                .XmlResolver = Nothing
                Do While .Read()
                    Select Case .NodeType
                        Case XmlNodeType.Element
                            Select Case .Name
                                Case "S"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "S2"
                                                    ' If the file has several S elements, the last S2
                                                    ' value read wins.
                                                    PlPW = Form1.AESent(.Value)
                                            End Select
                                        End While
                                    End If
                            End Select
                    End Select
                Loop
                .Close()
            End With
        Catch ex As Exception
            Form1.Meldung("Error in rading Player Password", False)
        End Try
    End Sub

    ''' <summary>
    ''' Uses a forward-only reader. For each known element it walks the attributes, passes each
    ''' value through Form1.AESent, and sets the control, and for some attributes live Form1 state
    ''' as well. Attributes that are absent from the file leave their controls and flags unchanged.
    ''' If anything throws, the error message is shown and RestartMode still runs, but every step
    ''' after the failing point, including readPlayerPW, is skipped.
    ''' </summary>
    Public Sub setup_lesen()
        Try
            Form1.Meldung("reading setup", False)
            Dim xmlR As New XmlTextReader("iPlayer_Setup.xml")
            With xmlR
                .XmlResolver = Nothing
                Do While .Read()
                    Select Case .NodeType
                        Case XmlNodeType.Element
                            Select Case .Name
                                Case "General"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "InTask"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        InTask.Checked = True
                                                    Else
                                                        InTask.Checked = False
                                                    End If
                                                Case "DecKey"
                                                    DecKey.Text = Form1.AESent(.Value)
                                            End Select
                                        End While
                                    End If
                                ' Both RECIPadr and RECPort set Form1.RecEneabled, so the one read
                                ' last decides. setup_speichern writes RECIPadr first, so the port
                                ' wins: an empty address with port "5000" still ends as True.
                                Case "Recorder"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "deLp"
                                                    PlayerPW.Text = Form1.AESent(.Value)
                                                    ' PlPW2 mirrors PlayerPW; PlPW2_TextChanged copies
                                                    ' edits back, keeping the two boxes equal.
                                                    PlPW2.Text = PlayerPW.Text
                                                Case "RECIPadr"
                                                    RECIPadr.Text = Form1.AESent(.Value)
                                                    If RECIPadr.Text = "" Then
                                                        Form1.RecEneabled = False
                                                    Else
                                                        Form1.RecEneabled = True
                                                    End If
                                                Case "RECPort"
                                                    RECPort.Text = Form1.AESent(.Value)
                                                    If RECPort.Text = "" Then
                                                        Form1.RecEneabled = False
                                                    Else
                                                        Form1.RecEneabled = True
                                                    End If
                                            End Select
                                        End While
                                    End If
                                Case "Player"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "PlayerName"
                                                    PlayerName.Text = Form1.AESent(.Value)
                                                Case "PlStorePath"
                                                    PlStorePath.Text = Form1.AESent(.Value)
                                                    ' An empty path becomes "\" so that readPlayerPW and
                                                    ' Form1.StoreRoot get a root-relative path, never an
                                                    ' empty string.
                                                    If PlStorePath.Text = "" Then PlStorePath.Text = "\"
                                                Case "BUPath"
                                                    BUPath.Text = Form1.AESent(.Value)
                                                    If BUPath.Text = "" Then BUPath.Text = "\"
                                                Case "myUser"
                                                    myUser.Text = Form1.AESent(.Value)
                                                    ' A configured user is copied into Form1.AFilter and
                                                    ' locks that filter. An empty user leaves the filter
                                                    ' editable.
                                                    Form1.AFilter.Text = myUser.Text
                                                    If myUser.Text <> "" Then
                                                        Form1.AFilter.Enabled = False
                                                    Else
                                                        Form1.AFilter.Enabled = True
                                                    End If
                                                Case "RecManLog"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        RecManLog.Checked = True
                                                    Else
                                                        RecManLog.Checked = False
                                                    End If
                                                Case "AlDelete"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        AlDelete.Checked = True
                                                    Else
                                                        AlDelete.Checked = False
                                                    End If
                                                Case "Alcopy"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        AlCopy.Checked = True
                                                    Else
                                                        AlCopy.Checked = False
                                                    End If
                                                Case "AllCutOut"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        AllCutOut.Checked = True
                                                    Else
                                                        AllCutOut.Checked = False
                                                    End If
                                                Case "NormAudio"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        NormAudio.Checked = True
                                                    Else
                                                        NormAudio.Checked = False
                                                    End If
                                                Case "NoteEdit"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        NoteEdit.Checked = True
                                                        ' NoteEdit also shows or hides Form1.EditNote at
                                                        ' once, not only the checkbox.
                                                        Form1.EditNote.Visible = True
                                                    Else
                                                        NoteEdit.Checked = False
                                                        Form1.EditNote.Visible = False
                                                    End If
                                                Case "FGmain"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        FGmain.Checked = True
                                                        ' Unlike the exit handlers, this sets Form1.TopMost
                                                        ' in both directions, so a saved "OFF" clears
                                                        ' topmost.
                                                        Form1.TopMost = True
                                                    Else
                                                        FGmain.Checked = False
                                                        Form1.TopMost = False
                                                    End If
                                                Case "RCport"
                                                    RCport.Text = Form1.AESent(.Value)
                                                Case "RCpopup"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        RCpopup.Checked = True
                                                    Else
                                                        RCpopup.Checked = False
                                                    End If
                                                Case "RCmini"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        RCmini.Checked = True
                                                    Else
                                                        RCmini.Checked = False
                                                    End If
                                                Case "AllowBackup"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        AllowBackup.Checked = True
                                                    Else
                                                        AllowBackup.Checked = False
                                                    End If

                                            End Select
                                        End While
                                    End If
                                Case "Reporting"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "RepIPadr"
                                                Case "RepUser"
                                                Case "RepPW"
                                                Case "RepPath"
                                                Case "REPHTTPS"
                                            End Select
                                        End While
                                    End If
                                Case "iQM"
                                    If .AttributeCount > 0 Then
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "CN"
                                                    CN.Text = Form1.AESent(.Value)
                                                Case "iSSIPadr"
                                                    If .Value = "" Then
                                                        iSSIPadr.Text = "127.0.0.1"
                                                    Else
                                                        iSSIPadr.Text = Form1.AESent(.Value)
                                                    End If
                                                Case "iSSPort"
                                                    iSSPort.Text = Form1.AESent(.Value)
                                                    ' iQM availability depends only on the port being
                                                    ' non-empty; the address plays no part.
                                                    If iSSPort.Text = "" Then
                                                        Form1.iQMEneabled = False
                                                    Else
                                                        Form1.iQMEneabled = True
                                                    End If
                                                Case "FGiqm"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        FGiqm.Checked = True
                                                        RRliste.TopMost = True
                                                    Else
                                                        FGiqm.Checked = False
                                                        RRliste.TopMost = False
                                                    End If

                                                Case "iQMdock"
                                                    If Form1.AESent(.Value) = "ON" Then
                                                        iQMdock.Checked = True
                                                        ' Docking on Form1 follows the iQMdock checkbox as
                                                        ' loaded.
                                                        Form1.Docking = True
                                                    Else
                                                        iQMdock.Checked = False
                                                        Form1.Docking = False
                                                    End If
                                            End Select
                                        End While
                                    End If
                            End Select
                    End Select
                Loop
                .Close()

            End With
            ' The flags used here are those left after parsing. If the file lacks a Recorder or
            ' iQM element, these flags keep their earlier values.
            If Form1.RecEneabled = True Then
                Form1.RecElemente(True)
            Else
                Form1.RecElemente(False)
            End If
            If Form1.iQMEneabled = True Then
                Form1.iqmElemente(True)
            Else
                Form1.iqmElemente(False)
            End If
            ' Form1.StoreRoot is taken from PlStorePath after parsing, so it already includes the
            ' "\" default for an empty path.
            Form1.StoreRoot = PlStorePath.Text
            Form1.RHeader.Text = PlayerName.Text
            Form1.myRoot = ""
            ' Must run after PlStorePath has been loaded, because readPlayerPW builds its file
            ' path from that text.
            readPlayerPW()
            ' NormAudio controls the visibility of JustPlay and LedJustPlazt on Form1.
            If NormAudio.Checked = True Then
                Form1.JustPlay.Visible = True
                Form1.LedJustPlazt.Visible = True

            Else
                Form1.JustPlay.Visible = False
                Form1.LedJustPlazt.Visible = False

            End If
            ' Turning backup access off clears Form1.AllowBackup and hides Archiv and LedArchiv.
            If AllowBackup.Checked = True Then
                Form1.AllowBackup = True
                Form1.Archiv.Visible = True
                Form1.LedArchiv.Visible = True
            Else
                Form1.AllowBackup = False
                Form1.Archiv.Visible = False
                Form1.LedArchiv.Visible = False
            End If
            ' Runs last so the menu items driven by AlCopy, AllCutOut and AlDelete reflect the
            ' values just loaded.
            RestartMode()


        Catch ex As Exception
            Form1.Meldung("Error in rading Setup", False)
            RestartMode()
        End Try

    End Sub


    ''' <summary>
    ''' Shows the main form's player-mode controls and ends with Form1.JustSwitch. Only the copy,
    ''' cut-out and delete items follow checkboxes: AlCopy, AllCutOut and AlDelete. It runs after
    ''' loading and after leaving without saving, so those three boxes take effect even when nothing
    ''' is saved.
    ''' </summary>
    Public Sub RestartMode()
        Form1.Meldung("Player mode - select Period and press search", False)
        Form1.AbisZ.Visible = True
        Form1.IOin.Visible = True
        Form1.IOio.Visible = True
        Form1.IOout.Visible = True
        Form1.ATNPB.Visible = True
        Form1.BTNPB.Visible = True
        Form1.AFilter.Visible = True
        Form1.BFilter.Visible = True
        Form1.Period.Visible = True
        Form1.ShowDir.Visible = True
        Form1.TagFilter.Visible = True
        Form1.MLcopy.Visible = AlCopy.Checked
        Form1.MLauss.Visible = AllCutOut.Checked
        Form1.MLdel.Visible = AlDelete.Checked
        Form1.MLmall.Visible = True
        Form1.EE.Visible = True
        Form1.PictureBoxTag.Visible = True
        Form1.PictureBoxMonat.Visible = True
        Form1.PictureBox3.Visible = True
        Form1.CreationT.Visible = True
        Form1.Fusszeile.Visible = True
        Form1.LabEintr.Visible = True
        Form1.LabMark.Visible = True
        Form1.LabProc.Visible = True
        Form1.Panel1.Visible = True
        Form1.RecPosition2.Visible = True
        Form1.LabMaxDur2.Visible = True
        Form1.PictureBox11.Visible = True
        Form1.PictureBox10.Visible = True
        Form1.PictureBox9.Visible = True
        Form1.PictureBox4.Visible = True
        Form1.InstantPlay.Visible = True
        Form1.MyHelp.Visible = True
        Form1.JustSwitch()
    End Sub



    Private Sub ExitSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitSave.Click
        ' PlPW comes from SPlayer.xml, while PlayerPW comes from the deLp attribute of the setup
        ' file. If they match, the save proceeds and Form1.PWTB is hidden.
        If PlPW = PlayerPW.Text Then
            setup_speichern()
            Form1.PWTB.Visible = False
            Me.Hide()

        ElseIf PlPW <> PlayerPW.Text Then
            If PlPW = "" Then
                setup_speichern()
                Me.Hide()
            Else
                Dim respond As String
                ' InputBox returns an empty string on Cancel, and PlPW is non-empty in this
                ' branch, so Cancel always counts as a wrong password.
                respond = InputBox("Before changing the Playerpassword you have to enter the old one!", "Password Verify", "", Me.Location.X, Me.Location.Y)
                If respond = PlPW Then
                    setup_speichern()
                    Me.Hide()
                Else
                    ' On refusal the file is not written, but the edited controls keep their
                    ' values until the next setup_lesen.
                    MsgBox("Wrong Player Password, Setup will noy be saved!", , "Security Warning!")
                    Me.Hide()
                    RestartMode()
                End If

            End If
        End If
        ' Runs after every branch, including a refused save. The edited DecKey and topmost boxes
        ' therefore still reach Form1 for this session.
        If FGmain.Checked = True Then
            Form1.TopMost = True
        End If
        If FGiqm.Checked = True Then
            RRliste.TopMost = True
        End If
        Form1.UserSchluessel = DecKey.Text
        Reaarm_Main()
    End Sub
    ''' <summary>
    ''' Shared by both exit buttons. It restores Form1.SysStatus text from its Tag, calls
    ''' Form1.EjectDev and restarts PLTimer.
    ''' </summary>
    Private Sub Reaarm_Main()
        Form1.SysStatus.Text = Form1.SysStatus.Tag
        Form1.EjectDev()
        Form1.PLTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' Keeps PlayerPW equal to the confirmation box, so either box can be typed in before saving.
    ''' </summary>
    Private Sub PlPW2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlPW2.TextChanged
        PlayerPW.Text = PlPW2.Text
    End Sub

    Private Sub PlayerPW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PlPW2.Text = PlayerPW.Text
    End Sub

    Private Sub SetPlayerPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPlayerPath.Click
        Dim folderdlgResult As DialogResult
        folderdlgResult = FolderBrowserDialog1.ShowDialog()

        If folderdlgResult = DialogResult.OK Then
            PlStorePath.Text = FolderBrowserDialog1.SelectedPath
            ' Mid with start Len and length 1 reads the last character. A trailing backslash is
            ' added because readPlayerPW appends "TMP" directly. Example: "D:\Rec" becomes
            ' "D:\Rec\", while a drive root "D:\" is left as it is.
            If Mid(PlStorePath.Text, Len(PlStorePath.Text), 1) <> "\" Then
                PlStorePath.Text = PlStorePath.Text & "\"
            End If

        End If
    End Sub

    Private Sub Konfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Setup_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Help.Click
        ' Errors from launching the help page are ignored, so a missing browser does not interrupt
        ' the dialog.
        On Error Resume Next
        Process.Start("http://wiki.vendor.example/index.php?title=Reference10:Voice_Recorder/Setup#Player_Setup")
    End Sub

    Private Sub RepHttps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RepPres()
    End Sub
    Private Sub RepPres()
    End Sub

    Private Sub RepIPadr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RepPres()
    End Sub

    Private Sub SetBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBackup.Click
        Dim folderdlgResult As DialogResult
        folderdlgResult = FolderBrowserDialog1.ShowDialog()

        If folderdlgResult = DialogResult.OK Then
            ' Unlike the player path, no trailing backslash is added here, so BUPath is stored
            ' exactly as selected.
            BUPath.Text = FolderBrowserDialog1.SelectedPath

        End If
    End Sub
End Class
