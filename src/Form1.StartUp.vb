' Starts the player's main window and handles its shutdown. Start_up restores the window position
' from PlayerPos.txt, reads the setup and then the per-user XML settings, sets which controls are
' visible, and appends a start-up line to the system log. Exit writes the position and user
' settings back to the files those start-up steps read. Opening the setup form can require a
' password, which the KeyPress handler checks before GoToSetup runs. Slidepos turns the playback
' slider into a time display, and AESver encrypts a string to Base64.
Imports System.Security.Cryptography
Imports System.Data
Imports AxWMPLib
Imports System.Xml


Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' -32000 is the coordinate Windows reports for a minimized window, so a minimized form saves
	''' nothing. Otherwise X and Y go on separate lines, the order Start_up reads them back in.
	''' </summary>
	Private Sub PosSichern()
		If Me.Location.X = -32000 Then
		Else
			' Closing handle 88 first avoids an error if an earlier read or write left it open.
			FileClose(88)
			FileOpen(88, "PlayerPos.txt", OpenMode.Output)
			PrintLine(88, Me.Location.X)
			PrintLine(88, Me.Location.Y)
			FileClose(88)
		End If
	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		MediaPlayer1.Settings.balance = 0
		leftVal.Text = "0"
		RightVal.Text = "0"
		' The default render endpoint for multimedia is fetched before Start_up, which may use it
		' for level display.
		device = CoreAudioApi.MMDeviceEnumerator.GetDefaultAudioEndpoint(CoreAudioApi.DataFlow.Render, CoreAudioApi.Role.Multimedia)
		Call Start_up()
		' The worker thread starts only when RCjustOne is set, and only after all start-up steps
		' have run.
		If RCjustOne = True Then
			mainthread.Start()
		End If
    End Sub
	
	Private Sub Start_up()
		' The key stays empty for all of start-up and is filled from the setup form only on the
		' last step.
		UserSchluessel = ""
		' From here on a failing step is skipped and start-up continues, so a missing file does
		' not stop the window from opening.
		On Error Resume Next
		Me.Hide()
		Me.ShowInTaskbar = True
        RecPosition2.BarInnerColor = Color.DimGray
		RecPosition2.BarOuterColor = Color.DimGray
		RecPosition2.BarPenColor = Color.Black
		MediaPlayer1.Height = 439
		MediaPlayer1.Width = 470
		MapCF = False
		Edition = "Player 2013"
		Version = "10.00"
		Build = System.Windows.Forms.Application.ProductVersion.ToString
		Build = Mid(Build, 5, 3)
		If InStr(Build, ".") > 0 Then Build = Mid(Build, 1, InStr(Build, ".") - 1)
		Me.Build = "[10." & Val(Build).ToString("0000") & "]"
		MediaPlayer1.Location = New Drawing.Point(543, 36)
		ToolTip1.SetToolTip(innoLogo, Version & Build)
		RecPosition2.Maximum = 1
		FileClose(99)
		FileOpen(99, "iPlay_Sys_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
		PrintLine(99, Now & " Start-up Version", Version, "build ", Build)
		FileClose(99)
		Konfig.SetupHeader.Text = "Voice Recording - Player Setup - version " & Version & "build " & Build

		Call BildschirmErmitteln()
		' If the file is missing, FileLen fails and is skipped, so WinPos keeps its default of 0
		' and the default location is used.
		Dim WinPos As Int64 = FileLen("PlayerPos.txt")
		If WinPos <> 0 Then
			FileClose(88)
			FileOpen(88, "PlayerPos.txt", OpenMode.Input)
			Dim WinPosX As Integer = Val(LineInput(88))
			Dim WinPosY As Integer = Val(LineInput(88))
			' A saved position past the summed screen size is pulled back by 20% of the screen.
			' Example: a limit of 1920, a screen width of 1920 and a saved X of 2500 give 1920 -
			' 384 = 1536.
			If WinPosX > SchirmMaxX Then WinPosX = SchirmMaxX - My.Computer.Screen.Bounds.Width * 0.2
			If WinPosY > SchirmMaxY Then WinPosY = SchirmMaxY - My.Computer.Screen.Bounds.Height * 0.2
			Me.Location = New Drawing.Point(WinPosX, WinPosY)
			FileClose(88)
		Else
			Me.StartPosition = FormStartPosition.WindowsDefaultLocation
		End If
		' The reset matters because a failing FileLen below leaves WinPos unchanged. Without it,
		' the last length would count as an existing setup file.
		WinPos = 0
		WinPos = FileLen("iPlayer_Setup.xml")
		If WinPos <> 0 Then
			Konfig.setup_lesen()
			SysStatus.Text = "Ready"
		Else
			Status.Text = "No Setup Data found - run Setup"
		End If
		' The blank first entry lets the filter be cleared. The entries after it are "01" through
		' "31".
		TagFilter.Items.Add("")
		For n As Int16 = 1 To 31
			TagFilter.Items.Add(n.ToString("00"))
		Next
		If Konfig.AlDelete.Checked Then MLdel.Visible = True Else MLdel.Visible = False
		If Konfig.AllCutOut.Checked Then MLauss.Visible = True Else MLauss.Visible = False
		If Konfig.AlCopy.Checked Then MLcopy.Visible = True Else MLcopy.Visible = False
		' A user name fixed in setup is put into the filter and locked so it cannot be changed.
		If Konfig.myUser.Text <> "" Then
			AFilter.Text = Konfig.myUser.Text
			AFilter.Enabled = False
		End If
		Call IPadapter()
		PlayerDrive = ""
		Call Meldung("Start - UP", True)
		' User settings load after the setup file, so values such as volume, LED states and paths
		' from the user file override what the controls held before.
		Call UserParameterLaden()
		Call JustSwitch()
		PictureBox9.Visible = True
		PictureBox10.Visible = False
		PictureBox11.Visible = False
		MediaPlayer1.settings.volume = Volsumme2.Value
		If VolVal.Text = "Mute" Then MediaPlayer1.Settings.Mute = True
		' Showing the form and pumping messages before the record list is built lets the window
		' paint first.
		If Konfig.InTask.Checked Then
			Me.WindowState = FormWindowState.Minimized
		Else
			Me.Show()
			Application.DoEvents()
		End If

		Call BlankRecDispl()
		Call BrowseRecords()
		LinkOK = True

		Call PegelM2()
		RecKeepAlive = 10
		Pfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\"
		Call DockMyWin()
		innoLogo.Visible = True
		TransS = False
		If Konfig.PlStorePath.Text = "" Then NoRoot.Visible = True Else NoRoot.Visible = False
		UserSchluessel = Konfig.DecKey.Text


	End Sub

	''' <summary>
	''' Shows or hides the six recorder-link controls as one group.
	''' </summary>
	Public Sub RecElemente(ByVal Recelon As Boolean)
		If Recelon = True Then
			REClink.Visible = True
			RECtry.Visible = True
			RECstatus.Visible = True
			RecRST.Visible = True
			ChinRec.Visible = True
			LabRecorder.Visible = True
		Else
			REClink.Visible = False
			RECtry.Visible = False
			RECstatus.Visible = False
			RecRST.Visible = False
			ChinRec.Visible = False
			LabRecorder.Visible = False
		End If
	End Sub

	''' <summary>
	''' Shows or hides the six iQM controls as one group, in the same way as RecElemente.
	''' </summary>
	Public Sub iqmElemente(ByVal Recelon As Boolean)
		If Recelon = True Then
			iQMLink.Visible = True
			iQMLinkLed.Visible = True
			iQMLIst.Visible = True
			iQMlistLed.Visible = True
			iQMablist.Visible = True
			iQMlab.Visible = True
		Else
			iQMLink.Visible = False
			iQMLinkLed.Visible = False
			iQMLIst.Visible = False
			iQMlistLed.Visible = False
			iQMablist.Visible = False
			iQMlab.Visible = False
		End If
    End Sub

	''' <summary>
	''' Adds up the widths and the heights of the first two screens, with a third or later screen
	''' ignored. With one screen the second values stay 0. Example: two 1920x1080 screens give 3840
	''' and 2160.
	''' </summary>
	Public Sub BildschirmErmitteln()
		On Error Resume Next
		Dim allscreens As Integer
		Dim Screens As Screen() = Screen.AllScreens
		allscreens = Screens.Length
		Dim Schirm1X, Schirm1Y, Schirm2X, Schirm2Y As Integer
		Schirm1X = Screens(0).Bounds.Size.Width
		Schirm1Y = Screens(0).Bounds.Size.Height
		If allscreens >= 2 Then
			Schirm2X = Screens(1).Bounds.Size.Width
			Schirm2Y = Screens(1).Bounds.Size.Height
		End If
		SchirmMaxX = Schirm1X + Schirm2X
		SchirmMaxY = Schirm1Y + Schirm2Y
	End Sub

	Private Sub RecPosition_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Call Slidepos()
	End Sub
	''' <summary>
	''' Seeks the player to the slider value and mirrors it on the Dictate slider. Then it splits
	''' the real position into hours, minutes, seconds and hundredths.
	''' </summary>
	Sub Slidepos()
		Try
			' The maximum is copied before the value because a TrackBar rejects a value above its
			' maximum.
			Dictate.TrackBar2.Maximum = RecPosition2.Maximum
            MediaPlayer1.Ctlcontrols.currentPosition = RecPosition2.Value
			Dictate.TrackBar2.Value = RecPosition2.Value
			Playcnt = MediaPlayer1.Ctlcontrols.currentPosition
			' Example: 3725.5 s gives hundredths "50", hour 1, minutes Int(62.08) - 60 = 2 and
			' seconds 3725 - 3600 - 120 = 5, shown as 01:02:05.50.
			Playsec = Int(Playcnt)
			PHun.Text = (Int((Playcnt - Playsec) * 100)).ToString("00")
			Playhour = Int(Playsec / 3600)
			PlayMin = Int(Playsec / 60) - 60 * Playhour
			Playsec = Playsec - 3600 * Playhour - 60 * PlayMin
			Phour.Text = Playhour.ToString("00")
			Pmin.Text = PlayMin.ToString("00")
			Psec.Text = Playsec.ToString("00")
		Catch ex As Exception
			Call Meldung("Error in Player Slider Control " & Str(Err.Number), True)
		End Try
	End Sub
	
	''' <summary>
	''' After confirmation, the order is: log, save the position, save the settings, release the
	''' player, then End. End stops the process at once, so anything that must be saved has to come
	''' before it.
	''' </summary>
	Private Sub ExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBut.Click
		Dim Antwort As MsgBoxResult = MsgBox("EXIT?", MsgBoxStyle.YesNo, "pelvovo Voice Recording: Player")
		On Error Resume Next
		If Antwort = MsgBoxResult.Yes Then
			FileClose(99)
			FileOpen(99, "iPlay_Sys_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
			PrintLine(99, Now & " User shut down")
			FileClose(99)
			Call PosSichern()
			Call UserParameterSichern()
			Call Meldung("Shut down", True)
			MediaPlayer1.Dispose()
			End
		End If
	End Sub
	
	
	''' <summary>
	''' Writes every setting as an attribute of one General element under User_Setup, in UTF-16. The
	''' attribute names must match the cases in UserParameterLaden. LEDs count as ON only when their
	''' colour is exactly GreenYellow.
	''' </summary>
	Private Sub UserParameterSichern()
		Try
			Call Meldung("save user parameter", False)
			Dim uniEnc As New System.Text.UnicodeEncoding
			Dim XwriteProt As New XmlTextWriter("iPlayer_User_Setup.xml", uniEnc)
			With XwriteProt
				.Formatting = Formatting.Indented
				.Indentation = 4
				.WriteStartDocument()
				.WriteStartElement("User_Setup")
				.WriteStartElement("General")
				.WriteAttributeString("Volume", Volsumme2.Value.ToString)
				If LedShow.BackColor = Color.GreenYellow Then
					.WriteAttributeString("Show", "ON")
				Else
					.WriteAttributeString("Show", "OFF")
				End If
				If SOS_Play.BackColor = Color.GreenYellow Then
					.WriteAttributeString("SOS_Play", "ON")
				Else
					.WriteAttributeString("SOS_Play", "OFF")
				End If
				If LedLoop.BackColor = Color.GreenYellow Then
					.WriteAttributeString("Loop", "ON")
				Else
					.WriteAttributeString("Loop", "OFF")
				End If
				If LedBeep.BackColor = Color.GreenYellow Then
					.WriteAttributeString("Beep", "ON")
				Else
					.WriteAttributeString("Beep", "OFF")
				End If
				If VolVal.Text = "Mute" Then
					.WriteAttributeString("Mute", "ON")
				Else
					.WriteAttributeString("Mute", "OFF")
				End If
				If LedIoIo.BackColor = Color.GreenYellow Then
					.WriteAttributeString("IoIo", "ON")
				Else
					.WriteAttributeString("IoIo", "OFF")
				End If
				If LedIoIn.BackColor = Color.GreenYellow Then
					.WriteAttributeString("IoIn", "ON")
				Else
					.WriteAttributeString("IoIn", "OFF")
				End If
				If LedIoOut.BackColor = Color.GreenYellow Then
					.WriteAttributeString("IoOut", "ON")
				Else
					.WriteAttributeString("IoOut", "OFF")
				End If
				If JustPlayer = True Then
					.WriteAttributeString("JustPlayer", "ON")
				Else
					.WriteAttributeString("JustPlayer", "OFF")
				End If
				If DownCNT = True Then
					.WriteAttributeString("DownCNT", "ON")
				Else
					.WriteAttributeString("DownCNT", "OFF")
				End If
				If AbisZ.Tag = "" Then
					.WriteAttributeString("AbisZ", "ON")
				Else
					.WriteAttributeString("AbisZ", "OFF")
				End If
				.WriteAttributeString("BrowsePath", BrowseDir.Text)
				.WriteAttributeString("TagFilter", TagFilter.Text)
				.WriteAttributeString("Periode", Period.Text)
				.WriteAttributeString("MyVolVal", Volsumme2.Value.ToString)
				.WriteAttributeString("MyleftVal", LeftVolume2.Value.ToString)
				.WriteAttributeString("MyRightVal", RightVolume2.Value.ToString)
				If SMyVol = True Then
					.WriteAttributeString("SMyVol", "ON")
				Else
					.WriteAttributeString("SMyVol", "OFF")
				End If

				.WriteEndElement()
				.Close()
			End With
		Catch ex As Exception
			If Err.Number <> 0 Then
				FileOpen(99, "iRecorder_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
				PrintLine(99, Now & " Warning:" & Str(Err.Number) & " <error in Saving User Parameter")
				FileClose(99)
			End If
		End Try
	End Sub
	''' <summary>
	''' Reads only the attributes of General elements and ignores unknown names. Some cases act at
	''' once: SOS_Play calls IPlay and AbisZ calls AZex. IoIo, IoIn and IoOut each set IOdir when
	''' ON, so the last ON one in file order wins. With the writer's order that is O, then I, then
	''' *.
	''' </summary>
	Private Sub UserParameterLaden()
		Try
			Call Meldung("reading user setup", False)
			Dim xmlreader As XmlReader = New XmlTextReader("iPlayer_User_Setup.xml")
			With xmlreader
				While .Read
					Select Case .NodeType
						Case XmlNodeType.Element
							Select Case .Name
								Case Is = "General"
									If .AttributeCount > 0 Then
										While (.MoveToNextAttribute())
											Select Case .Name
												Case Is = "Volume"
													' A non-numeric value makes CInt throw, which skips
													' all later attributes and also SetMyVolume.
													Volsumme2.Value = CInt(.Value)
													VolVal.Tag = Volsumme2.Value
												Case Is = "Show"
													If .Value = "ON" Then LedShow.BackColor = Color.GreenYellow Else LedShow.BackColor = Color.Gray
												Case Is = "SOS_Play"
													If .Value = "ON" Then Call IPlay()
												Case Is = "Loop"
													If .Value = "ON" Then LedLoop.BackColor = Color.GreenYellow Else LedLoop.BackColor = Color.Gray
												Case Is = "Beep"
													If .Value = "ON" Then LedBeep.BackColor = Color.GreenYellow Else LedBeep.BackColor = Color.Gray
												Case Is = "Mute"
													If .Value = "ON" Then VolVal.Text = "Mute"
												Case Is = "IoIo"
													If .Value = "ON" Then LedIoIo.BackColor = Color.GreenYellow : IOdir = "*" Else LedIoIo.BackColor = Color.Gray
												Case Is = "IoIn"
													If .Value = "ON" Then LedIoIn.BackColor = Color.GreenYellow : IOdir = "I" Else LedIoIn.BackColor = Color.Gray
												Case Is = "IoOut"
													If .Value = "ON" Then LedIoOut.BackColor = Color.GreenYellow : IOdir = "O" Else LedIoOut.BackColor = Color.Gray
												Case Is = "DownCNT"
													If .Value = "ON" Then DownCNT = True Else DownCNT = False
												Case Is = "JustPlayer"
													If .Value = "ON" Then JustPlayer = True Else JustPlayer = False
												Case Is = "BrowsePath"
													BrowseDir.Text = .Value.ToString
												Case Is = "TagFilter"
													TagFilter.Text = .Value.ToString
												Case Is = "Periode"
													Period.Text = .Value.ToString
													Periode = Period.Text
												Case Is = "AbisZ"
													If .Value = "ON" Then AbisZ.Tag = "1" Else AbisZ.Tag = ""
													Call AZex()
												Case Is = "MyVolVal"
													' An empty value defaults to 50 so that a stored but
													' blank personal volume is not treated as 0.
													If .Value = "" Then MyVolVal = 50 Else MyVolVal = Val(.Value)
												Case Is = "MyleftVal"
													If .Value = "" Then MyleftVal = 50 Else MyleftVal = Val(.Value)
												Case Is = "MyRightVal"
													If .Value = "" Then MyRightVal = 50 Else MyRightVal = Val(.Value)
												Case Is = "SMyVol"
													If .Value = "ON" Then SMyVol = True Else SMyVol = False
											End Select
											
										End While
									End If
									
							End Select
					End Select
				End While
				.Close()
			End With
			' This runs after all attributes are read, so with SMyVol ON the personal values
			' replace the Volume attribute.
			Call SetMyVolume()
		Catch ex As Exception
			Call Meldung("Error in rading User Setup", False)
		End Try
	End Sub
	Private Sub SetMyVolume()
		' A value of 0 means no personal volume was loaded. The LED and the slider transfer are
		' then skipped entirely.
		If MyVolVal = 0 Then Exit Sub
		If SMyVol = True Then
			LedMyV.BackColor = Color.GreenYellow
			Volsumme2.Value = MyVolVal
			LeftVolume2.Value = MyleftVal
			RightVolume2.Value = MyRightVal
		Else
			LedMyV.BackColor = Color.Gray
		End If
		' The labels show the volume below 100 as a negative number. For example a slider value of
		' 70 shows "-30".
		ReglerUebernehmen()
	End Sub
	
	''' <summary>
	''' If a password is already known, only the prompt is shown and the timer keeps running.
	''' Otherwise the timer is stopped and the device ejected, and the password is read from the
	''' store. A non-empty password still leads to the prompt. Setup opens directly only when no
	''' password exists.
	''' </summary>
	Private Sub GoKonfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoKonfig.Click

		On Error Resume Next
		
		If Konfig.PlPW2.Text <> "" Then
			Me.TopMost = False
			PWTB.Visible = True
			PLabel1.Visible = True
			PWTB.Focus()
			Me.TopMost = False
		Else
			Timer1.Enabled = False
			Call EjectDev()
			If Konfig.PlStorePath.Text <> "" Then
				Konfig.readPlayerPW()
				If Konfig.PlPW <> "" Then
					Konfig.PlPW2.Text = konfig.PlPW
					Me.TopMost = False
					PWTB.Visible = True
					PLabel1.Visible = True
					PWTB.Focus()
					Exit Sub
				End If
			End If
			Application.DoEvents()
			PLTimer.Enabled = False
			Call GoToSetup()
		End If	
		
	End Sub
	
	
	Private Sub PWTB_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PWTB.KeyPress
		Try
			' The prompt is hidden and cleared on Enter whether or not the password matches. A
			' wrong entry just closes it, and the gear button must be pressed again.
			If e.KeyChar = ChrW(Keys.Enter) Then
				PWTB.Visible = False
				PLabel1.Visible = False
				If PWTB.Text = konfig.PlPW2.Text Then
					Timer1.Enabled = False
					EjectDev()
					Application.DoEvents()
					Call GoToSetup()
				End If
				PWTB.Text = ""
			End If
			If e.KeyChar = ChrW(Keys.Escape) Then
				PWTB.Visible = False
				PLabel1.Visible = False
			End If
		Catch ex As Exception
			Call Meldung("Error " & Err.Number.ToString() & " in KeyPress routine", True)
		End Try
	End Sub

	''' <summary>
	''' The current status text is kept in the Tag while the setup form is open, and the key is
	''' cleared so it is not used during setup.
	''' </summary>
	Private Sub GoToSetup()
		SysStatus.Tag = SysStatus.Text
		SysStatus.Text = "SETUP OPEN!"
		UserSchluessel = ""
		Konfig.Show()
	End Sub
	
	Private Sub RHeader_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RHeader.MouseDown
		' Minus the point where the window was grabbed, for RHeader_MouseMove.
		mouseOffset = New Point(-e.X - RHeader.Left, -e.Y - RHeader.Top)
	End Sub

	''' <summary>
	''' With the left button down, the negative grab offset is added to the screen mouse position.
	''' Example: a grab at e.X 10 on a header at Left 5 gives an offset of -15, so a mouse at x 400
	''' puts the form at 385.
	''' </summary>
	Private Sub RHeader_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RHeader.MouseMove
		If e.Button = Windows.Forms.MouseButtons.Left Then
			Dim p As Point
			p = MousePosition
			p.Offset(mouseOffset.X, mouseOffset.Y)
			Me.Location = p
		End If
	End Sub

	''' <summary>
	''' An MD5 hash of the passphrase gives a 16-byte key, so this is AES-128 in the default CBC
	''' mode with PKCS7 padding. A fresh random IV is made each call and stored in front of the
	''' ciphertext, so the same text encrypts differently every time. Example: 5 bytes pad to 16,
	''' plus a 16-byte IV, give 32 bytes or 44 Base64 characters. The return type is undeclared, so
	''' the result is an Object.
	''' </summary>
	Function AESver(ByVal Text As String)								' Verschlüsseln
		Try
			Dim Rij As RijndaelManaged = New RijndaelManaged()
			Dim md5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()				'http://www.codeproject.com/KB/cpp/rijndaelemleinterop.aspx
			Dim pwdHash As Byte()
			Dim IV As Byte()
			Dim PwKey As Byte() = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes("ENCRYPTION_KEY_PLACEHOLDER"))
			md5.Clear()
			Rij.Key = PwKey
			Rij.GenerateIV()
			IV = Rij.IV
			Dim memstr As System.IO.MemoryStream = New System.IO.MemoryStream()
			memstr.Write(IV, 0, IV.Length)
			Dim cryptstr As CryptoStream = New CryptoStream(memstr, Rij.CreateEncryptor(), CryptoStreamMode.Write)
			Dim PwValue As Byte() = System.Text.Encoding.UTF8.GetBytes(Text)
			cryptstr.Write(PwValue, 0, PwValue.Length)
			cryptstr.FlushFinalBlock()
			' The array is taken after FlushFinalBlock so the last padded block is included.
			pwdHash = memstr.ToArray()
			Text = Convert.ToBase64String(pwdHash)
			cryptstr.Close()
			Rij.Clear()
			Return Text
		Catch ex As Exception
			' On any failure the input text comes back unchanged rather than encrypted.
			Return Text
		End Try
	End Function

End Class
