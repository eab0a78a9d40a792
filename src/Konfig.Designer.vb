<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Konfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Konfig))
        Me.ExitNoSave = New System.Windows.Forms.Button()
        Me.ExitSave = New System.Windows.Forms.Button()
        Me.SetupHeader = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.InTask = New System.Windows.Forms.CheckBox()
        Me.PlStorePath = New System.Windows.Forms.TextBox()
        Me.myUser = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AlDelete = New System.Windows.Forms.CheckBox()
        Me.AlCopy = New System.Windows.Forms.CheckBox()
        Me.PlayerName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.AllCutOut = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PlPW2 = New System.Windows.Forms.TextBox()
        Me.SetPlayerPath = New System.Windows.Forms.Button()
        Me.PlayerPW = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RECPort = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RECIPadr = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NormAudio = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.IpPhoneAdr = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.iSSPort = New System.Windows.Forms.TextBox()
        Me.iSSIPadr = New System.Windows.Forms.TextBox()
        Me.CN = New System.Windows.Forms.TextBox()
        Me.FGmain = New System.Windows.Forms.CheckBox()
        Me.FGiqm = New System.Windows.Forms.CheckBox()
        Me.iQMdock = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OwnTCP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RCport = New System.Windows.Forms.TextBox()
        Me.NoteEdit = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RCmini = New System.Windows.Forms.CheckBox()
        Me.RCpopup = New System.Windows.Forms.CheckBox()
        Me.AllowBackup = New System.Windows.Forms.CheckBox()
        Me.BUPath = New System.Windows.Forms.TextBox()
        Me.SetBackup = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DecKey = New System.Windows.Forms.TextBox()
        Me.CDRerr = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.RecManLog = New System.Windows.Forms.CheckBox()
        Me.Setup_Help = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitNoSave
        '
        Me.ExitNoSave.BackColor = System.Drawing.Color.Transparent
        Me.ExitNoSave.ForeColor = System.Drawing.Color.Black
        Me.ExitNoSave.Location = New System.Drawing.Point(507, 552)
        Me.ExitNoSave.Name = "ExitNoSave"
        Me.ExitNoSave.Size = New System.Drawing.Size(80, 27)
        Me.ExitNoSave.TabIndex = 28
        Me.ExitNoSave.Text = "Exit (no save)"
        Me.ExitNoSave.UseVisualStyleBackColor = False
        '
        'ExitSave
        '
        Me.ExitSave.BackColor = System.Drawing.Color.Transparent
        Me.ExitSave.ForeColor = System.Drawing.Color.Black
        Me.ExitSave.Location = New System.Drawing.Point(304, 552)
        Me.ExitSave.Name = "ExitSave"
        Me.ExitSave.Size = New System.Drawing.Size(80, 27)
        Me.ExitSave.TabIndex = 26
        Me.ExitSave.Text = "Save and exit"
        Me.ExitSave.UseVisualStyleBackColor = False
        '
        'SetupHeader
        '
        Me.SetupHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.SetupHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetupHeader.ForeColor = System.Drawing.Color.White
        Me.SetupHeader.Location = New System.Drawing.Point(0, 0)
        Me.SetupHeader.Name = "SetupHeader"
        Me.SetupHeader.Size = New System.Drawing.Size(606, 31)
        Me.SetupHeader.TabIndex = 217
        Me.SetupHeader.Text = "Player Setup"
        Me.SetupHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InTask
        '
        Me.InTask.AutoSize = True
        Me.InTask.BackColor = System.Drawing.Color.Transparent
        Me.InTask.ForeColor = System.Drawing.Color.Black
        Me.InTask.Location = New System.Drawing.Point(9, 105)
        Me.InTask.Name = "InTask"
        Me.InTask.Size = New System.Drawing.Size(101, 17)
        Me.InTask.TabIndex = 244
        Me.InTask.Text = "Start in Taskbar"
        Me.ToolTip1.SetToolTip(Me.InTask, "If eneabled the recorder start minimized in the taskbar")
        Me.InTask.UseVisualStyleBackColor = False
        '
        'PlStorePath
        '
        Me.PlStorePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlStorePath.Location = New System.Drawing.Point(9, 174)
        Me.PlStorePath.MaxLength = 999
        Me.PlStorePath.Multiline = True
        Me.PlStorePath.Name = "PlStorePath"
        Me.PlStorePath.Size = New System.Drawing.Size(268, 88)
        Me.PlStorePath.TabIndex = 244
        Me.ToolTip1.SetToolTip(Me.PlStorePath, "Indicate the route path where the records are stored")
        '
        'myUser
        '
        Me.myUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myUser.Location = New System.Drawing.Point(110, 71)
        Me.myUser.MaxLength = 20
        Me.myUser.Name = "myUser"
        Me.myUser.Size = New System.Drawing.Size(167, 20)
        Me.myUser.TabIndex = 246
        Me.ToolTip1.SetToolTip(Me.myUser, "Filter to display just recordings from this user, indicate the extension number (" & _
                "example: 1234), blank=filter off")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(46, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 13)
        Me.Label6.TabIndex = 249
        Me.Label6.Text = "Recording Root Directory "
        Me.ToolTip1.SetToolTip(Me.Label6, "Indicate the route path where the records are stored")
        '
        'AlDelete
        '
        Me.AlDelete.AutoSize = True
        Me.AlDelete.Location = New System.Drawing.Point(15, 69)
        Me.AlDelete.Name = "AlDelete"
        Me.AlDelete.Size = New System.Drawing.Size(121, 17)
        Me.AlDelete.TabIndex = 247
        Me.AlDelete.Text = "Allow delete records"
        Me.ToolTip1.SetToolTip(Me.AlDelete, "User can delete records")
        Me.AlDelete.UseVisualStyleBackColor = True
        '
        'AlCopy
        '
        Me.AlCopy.AutoSize = True
        Me.AlCopy.Location = New System.Drawing.Point(15, 23)
        Me.AlCopy.Name = "AlCopy"
        Me.AlCopy.Size = New System.Drawing.Size(115, 17)
        Me.AlCopy.TabIndex = 248
        Me.AlCopy.Text = "Allow copy records"
        Me.ToolTip1.SetToolTip(Me.AlCopy, "User can copy records")
        Me.AlCopy.UseVisualStyleBackColor = True
        '
        'PlayerName
        '
        Me.PlayerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayerName.Location = New System.Drawing.Point(110, 19)
        Me.PlayerName.MaxLength = 30
        Me.PlayerName.Name = "PlayerName"
        Me.PlayerName.Size = New System.Drawing.Size(167, 20)
        Me.PlayerName.TabIndex = 270
        Me.ToolTip1.SetToolTip(Me.PlayerName, "Name of the player (will be written in the record manipulation log)")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(6, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 271
        Me.Label16.Text = "Player name "
        Me.ToolTip1.SetToolTip(Me.Label16, "Name of the player (will be written in the record manipulation log)")
        '
        'AllCutOut
        '
        Me.AllCutOut.AutoSize = True
        Me.AllCutOut.Location = New System.Drawing.Point(15, 46)
        Me.AllCutOut.Name = "AllCutOut"
        Me.AllCutOut.Size = New System.Drawing.Size(160, 17)
        Me.AllCutOut.TabIndex = 272
        Me.AllCutOut.Text = "Allow move (cut out) records"
        Me.ToolTip1.SetToolTip(Me.AllCutOut, "User can cut out records")
        Me.AllCutOut.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 13)
        Me.Label20.TabIndex = 273
        Me.Label20.Text = "See just number"
        Me.ToolTip1.SetToolTip(Me.Label20, "Filter to display just recordings from this user, indicate the extension number (" & _
                "example: 1234), blank=filter off")
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(666, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 274
        Me.Label17.Text = "Player Passw."
        Me.ToolTip1.SetToolTip(Me.Label17, "Password for Player setup (ist the same than the one in the Recorder setup!)")
        Me.Label17.Visible = False
        '
        'PlPW2
        '
        Me.PlPW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlPW2.Location = New System.Drawing.Point(649, 184)
        Me.PlPW2.MaxLength = 4
        Me.PlPW2.Name = "PlPW2"
        Me.PlPW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PlPW2.Size = New System.Drawing.Size(112, 20)
        Me.PlPW2.TabIndex = 275
        Me.ToolTip1.SetToolTip(Me.PlPW2, "Password for Player setup (ist the same than the one in the Recorder setup!)")
        Me.PlPW2.Visible = False
        '
        'SetPlayerPath
        '
        Me.SetPlayerPath.Location = New System.Drawing.Point(9, 146)
        Me.SetPlayerPath.Name = "SetPlayerPath"
        Me.SetPlayerPath.Size = New System.Drawing.Size(31, 22)
        Me.SetPlayerPath.TabIndex = 282
        Me.SetPlayerPath.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SetPlayerPath, "Set Root Path for Player")
        Me.SetPlayerPath.UseVisualStyleBackColor = True
        '
        'PlayerPW
        '
        Me.PlayerPW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayerPW.Location = New System.Drawing.Point(110, 45)
        Me.PlayerPW.MaxLength = 4
        Me.PlayerPW.Name = "PlayerPW"
        Me.PlayerPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PlayerPW.Size = New System.Drawing.Size(167, 20)
        Me.PlayerPW.TabIndex = 284
        Me.ToolTip1.SetToolTip(Me.PlayerPW, "Password for Player setup (ist the same than the one in the Player setup!)")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(6, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 13)
        Me.Label18.TabIndex = 283
        Me.Label18.Text = "Player Password"
        Me.ToolTip1.SetToolTip(Me.Label18, "Password for Player setup (ist the same than the one in the Player setup!)")
        '
        'RECPort
        '
        Me.RECPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECPort.Location = New System.Drawing.Point(110, 45)
        Me.RECPort.Name = "RECPort"
        Me.RECPort.Size = New System.Drawing.Size(53, 20)
        Me.RECPort.TabIndex = 292
        Me.RECPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.RECPort, "Port of the recorder for monitor/remote control")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 291
        Me.Label9.Text = "Recorder Port"
        Me.ToolTip1.SetToolTip(Me.Label9, "Port of the recorder, just to monitor the status, leave blank if not necessary")
        '
        'RECIPadr
        '
        Me.RECIPadr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECIPadr.Location = New System.Drawing.Point(110, 19)
        Me.RECIPadr.Name = "RECIPadr"
        Me.RECIPadr.Size = New System.Drawing.Size(94, 20)
        Me.RECIPadr.TabIndex = 290
        Me.RECIPadr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.RECIPadr, "TCP/IP address of the recorder, to monitor the status and/or remote control. Do n" & _
                "ot confuse with first party Remote Control")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 289
        Me.Label8.Text = "Recorder Address"
        Me.ToolTip1.SetToolTip(Me.Label8, "TCP/IP address of the recorder, just to monitor the status, leave blank if not n" & _
                "ecessary")
        '
        'NormAudio
        '
        Me.NormAudio.AutoSize = True
        Me.NormAudio.BackColor = System.Drawing.Color.Transparent
        Me.NormAudio.Checked = True
        Me.NormAudio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NormAudio.ForeColor = System.Drawing.Color.Black
        Me.NormAudio.Location = New System.Drawing.Point(15, 115)
        Me.NormAudio.Name = "NormAudio"
        Me.NormAudio.Size = New System.Drawing.Size(246, 17)
        Me.NormAudio.TabIndex = 293
        Me.NormAudio.Text = "Use also as Audio player (allows free browsing)"
        Me.ToolTip1.SetToolTip(Me.NormAudio, "Use Player as normal Audioplayer")
        Me.NormAudio.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RECIPadr)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.RECPort)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 357)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(283, 82)
        Me.GroupBox2.TabIndex = 286
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "RECORDER (option)"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Setup for connecting to the recorder")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 13)
        Me.Label13.TabIndex = 167
        Me.Label13.Text = "IP-Adr. of the Phone"
        Me.ToolTip1.SetToolTip(Me.Label13, "If Hotdesking is off do not enter any data (data in this field will switch on the" & _
                " feature)")
        Me.Label13.Visible = False
        '
        'IpPhoneAdr
        '
        Me.IpPhoneAdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IpPhoneAdr.Location = New System.Drawing.Point(121, 40)
        Me.IpPhoneAdr.Name = "IpPhoneAdr"
        Me.IpPhoneAdr.Size = New System.Drawing.Size(136, 20)
        Me.IpPhoneAdr.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.IpPhoneAdr, "Common Name of this Agent in the PBX (Long Name)")
        Me.IpPhoneAdr.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(79, 13)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Common Name"
        Me.ToolTip1.SetToolTip(Me.Label23, "comon name (cn) of your phone (Long Name in PBX). If IP address for hotdesking is" & _
                " in use you can leave it blank")
        '
        'iSSPort
        '
        Me.iSSPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iSSPort.Location = New System.Drawing.Point(121, 92)
        Me.iSSPort.Name = "iSSPort"
        Me.iSSPort.Size = New System.Drawing.Size(53, 20)
        Me.iSSPort.TabIndex = 44
        Me.iSSPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.iSSPort, "Port of the iQM server (leave blank to switch off feature)")
        '
        'iSSIPadr
        '
        Me.iSSIPadr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iSSIPadr.Location = New System.Drawing.Point(121, 66)
        Me.iSSIPadr.Name = "iSSIPadr"
        Me.iSSIPadr.Size = New System.Drawing.Size(94, 20)
        Me.iSSIPadr.TabIndex = 42
        Me.iSSIPadr.Text = "127.0.0.1"
        Me.iSSIPadr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.iSSIPadr, "Ip Adress of the iQM server")
        '
        'CN
        '
        Me.CN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CN.Location = New System.Drawing.Point(121, 14)
        Me.CN.Name = "CN"
        Me.CN.Size = New System.Drawing.Size(136, 20)
        Me.CN.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.CN, "Common Name of this Agent in the PBX (Long Name)")
        '
        'FGmain
        '
        Me.FGmain.AutoSize = True
        Me.FGmain.BackColor = System.Drawing.Color.Transparent
        Me.FGmain.ForeColor = System.Drawing.Color.Black
        Me.FGmain.Location = New System.Drawing.Point(110, 105)
        Me.FGmain.Name = "FGmain"
        Me.FGmain.Size = New System.Drawing.Size(155, 17)
        Me.FGmain.TabIndex = 285
        Me.FGmain.Text = "Player always in foreground"
        Me.ToolTip1.SetToolTip(Me.FGmain, "Player window is forced to foreground")
        Me.FGmain.UseVisualStyleBackColor = False
        '
        'FGiqm
        '
        Me.FGiqm.AutoSize = True
        Me.FGiqm.BackColor = System.Drawing.Color.Transparent
        Me.FGiqm.ForeColor = System.Drawing.Color.Black
        Me.FGiqm.Location = New System.Drawing.Point(9, 121)
        Me.FGiqm.Name = "FGiqm"
        Me.FGiqm.Size = New System.Drawing.Size(171, 17)
        Me.FGiqm.TabIndex = 286
        Me.FGiqm.Text = "Recall list always in foreground"
        Me.ToolTip1.SetToolTip(Me.FGiqm, "Recall window is forced to foreground")
        Me.FGiqm.UseVisualStyleBackColor = False
        '
        'iQMdock
        '
        Me.iQMdock.AutoSize = True
        Me.iQMdock.BackColor = System.Drawing.Color.Transparent
        Me.iQMdock.ForeColor = System.Drawing.Color.Black
        Me.iQMdock.Location = New System.Drawing.Point(9, 144)
        Me.iQMdock.Name = "iQMdock"
        Me.iQMdock.Size = New System.Drawing.Size(99, 17)
        Me.iQMdock.TabIndex = 287
        Me.iQMdock.Text = "Dock on Player"
        Me.ToolTip1.SetToolTip(Me.iQMdock, "Recall Windows followes Player Window")
        Me.iQMdock.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OwnTCP)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.RCport)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 445)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(283, 82)
        Me.GroupBox5.TabIndex = 293
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "1rst party REMOTE CONTROL (option)"
        Me.ToolTip1.SetToolTip(Me.GroupBox5, "Player remote control via TCP/IP")
        '
        'OwnTCP
        '
        Me.OwnTCP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OwnTCP.Location = New System.Drawing.Point(109, 50)
        Me.OwnTCP.Name = "OwnTCP"
        Me.OwnTCP.Size = New System.Drawing.Size(91, 20)
        Me.OwnTCP.TabIndex = 295
        Me.OwnTCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.OwnTCP, "IP Adress of this PC (to point on with the RC)")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "Own IP address"
        Me.ToolTip1.SetToolTip(Me.Label4, "IP Adress of this PC (to point on with the RC)")
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 291
        Me.Label2.Text = "Port for RC"
        Me.ToolTip1.SetToolTip(Me.Label2, "Port for remote control, leave blank if not necessary")
        '
        'RCport
        '
        Me.RCport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCport.Location = New System.Drawing.Point(109, 23)
        Me.RCport.Name = "RCport"
        Me.RCport.Size = New System.Drawing.Size(53, 20)
        Me.RCport.TabIndex = 292
        Me.RCport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.RCport, "Port for remote control (form external application, not from the recorder), leav" & _
                "e blank if not necessary")
        '
        'NoteEdit
        '
        Me.NoteEdit.AutoSize = True
        Me.NoteEdit.Checked = True
        Me.NoteEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NoteEdit.Location = New System.Drawing.Point(15, 138)
        Me.NoteEdit.Name = "NoteEdit"
        Me.NoteEdit.Size = New System.Drawing.Size(133, 17)
        Me.NoteEdit.TabIndex = 294
        Me.NoteEdit.Text = "Allow edit record notes"
        Me.ToolTip1.SetToolTip(Me.NoteEdit, "User can write and modify notes")
        Me.NoteEdit.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RCmini)
        Me.GroupBox6.Controls.Add(Me.RCpopup)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 533)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(283, 68)
        Me.GroupBox6.TabIndex = 296
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "REMOTE CONTROL GENERALS (option)"
        Me.ToolTip1.SetToolTip(Me.GroupBox6, "Valid for 1rst and 3rd party RC")
        '
        'RCmini
        '
        Me.RCmini.AutoSize = True
        Me.RCmini.BackColor = System.Drawing.Color.Transparent
        Me.RCmini.Checked = True
        Me.RCmini.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RCmini.ForeColor = System.Drawing.Color.Black
        Me.RCmini.Location = New System.Drawing.Point(11, 42)
        Me.RCmini.Name = "RCmini"
        Me.RCmini.Size = New System.Drawing.Size(118, 17)
        Me.RCmini.TabIndex = 289
        Me.RCmini.Text = "Minimized if ejected"
        Me.ToolTip1.SetToolTip(Me.RCmini, "Valid for 1rst and 3rd party RC")
        Me.RCmini.UseVisualStyleBackColor = False
        '
        'RCpopup
        '
        Me.RCpopup.AutoSize = True
        Me.RCpopup.BackColor = System.Drawing.Color.Transparent
        Me.RCpopup.Checked = True
        Me.RCpopup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RCpopup.ForeColor = System.Drawing.Color.Black
        Me.RCpopup.Location = New System.Drawing.Point(11, 19)
        Me.RCpopup.Name = "RCpopup"
        Me.RCpopup.Size = New System.Drawing.Size(153, 17)
        Me.RCpopup.TabIndex = 288
        Me.RCpopup.Text = "Pop up on play if minimized"
        Me.ToolTip1.SetToolTip(Me.RCpopup, "Valid for 1rst and 3rd party RC")
        Me.RCpopup.UseVisualStyleBackColor = False
        '
        'AllowBackup
        '
        Me.AllowBackup.AutoSize = True
        Me.AllowBackup.Location = New System.Drawing.Point(15, 161)
        Me.AllowBackup.Name = "AllowBackup"
        Me.AllowBackup.Size = New System.Drawing.Size(160, 17)
        Me.AllowBackup.TabIndex = 295
        Me.AllowBackup.Text = "Allow access to backup files"
        Me.ToolTip1.SetToolTip(Me.AllowBackup, "User can play files stored in the backup directory")
        Me.AllowBackup.UseVisualStyleBackColor = True
        '
        'BUPath
        '
        Me.BUPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUPath.Location = New System.Drawing.Point(9, 212)
        Me.BUPath.MaxLength = 999
        Me.BUPath.Multiline = True
        Me.BUPath.Name = "BUPath"
        Me.BUPath.Size = New System.Drawing.Size(268, 88)
        Me.BUPath.TabIndex = 286
        Me.ToolTip1.SetToolTip(Me.BUPath, "Indicate the route path where the records are stored")
        '
        'SetBackup
        '
        Me.SetBackup.Location = New System.Drawing.Point(9, 184)
        Me.SetBackup.Name = "SetBackup"
        Me.SetBackup.Size = New System.Drawing.Size(31, 22)
        Me.SetBackup.TabIndex = 286
        Me.SetBackup.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SetBackup, "Set Root Path for Player")
        Me.SetBackup.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(46, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 286
        Me.Label1.Text = "Backup directory"
        Me.ToolTip1.SetToolTip(Me.Label1, "Indicate the path to the backup directory (if access is permitted)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 283)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "decrypt Key"
        Me.ToolTip1.SetToolTip(Me.Label3, "Key to decrypt, must be the same as the one in the recorder (Player try always al" & _
                "so the default system key)")
        '
        'DecKey
        '
        Me.DecKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecKey.Location = New System.Drawing.Point(110, 280)
        Me.DecKey.MaxLength = 20
        Me.DecKey.Name = "DecKey"
        Me.DecKey.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.DecKey.Size = New System.Drawing.Size(167, 20)
        Me.DecKey.TabIndex = 286
        Me.ToolTip1.SetToolTip(Me.DecKey, "Key to decrypt, must be the same as the one in the recorder (Player try always al" & _
                "so the default system key)")
        '
        'CDRerr
        '
        Me.CDRerr.BackColor = System.Drawing.Color.Transparent
        Me.CDRerr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDRerr.ForeColor = System.Drawing.Color.White
        Me.CDRerr.Location = New System.Drawing.Point(666, 582)
        Me.CDRerr.Name = "CDRerr"
        Me.CDRerr.Size = New System.Drawing.Size(121, 13)
        Me.CDRerr.TabIndex = 237
        Me.CDRerr.Text = "-"
        '
        'RecManLog
        '
        Me.RecManLog.AutoSize = True
        Me.RecManLog.Checked = True
        Me.RecManLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RecManLog.Location = New System.Drawing.Point(15, 92)
        Me.RecManLog.Name = "RecManLog"
        Me.RecManLog.Size = New System.Drawing.Size(170, 17)
        Me.RecManLog.TabIndex = 245
        Me.RecManLog.Text = "Write record manipulation Log "
        Me.RecManLog.UseVisualStyleBackColor = True
        '
        'Setup_Help
        '
        Me.Setup_Help.BackColor = System.Drawing.Color.Transparent
        Me.Setup_Help.ForeColor = System.Drawing.Color.Black
        Me.Setup_Help.Location = New System.Drawing.Point(409, 552)
        Me.Setup_Help.Name = "Setup_Help"
        Me.Setup_Help.Size = New System.Drawing.Size(80, 27)
        Me.Setup_Help.TabIndex = 288
        Me.Setup_Help.Text = "Help (online)"
        Me.Setup_Help.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.iQMdock)
        Me.GroupBox3.Controls.Add(Me.FGiqm)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.IpPhoneAdr)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.iSSPort)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.iSSIPadr)
        Me.GroupBox3.Controls.Add(Me.CN)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox3.Location = New System.Drawing.Point(304, 357)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(283, 170)
        Me.GroupBox3.TabIndex = 294
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "iQM (option)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 95)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "iQM Port"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 69)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 13)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "iQM TCP/IP Address"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.SetBackup)
        Me.GroupBox4.Controls.Add(Me.BUPath)
        Me.GroupBox4.Controls.Add(Me.AllowBackup)
        Me.GroupBox4.Controls.Add(Me.NoteEdit)
        Me.GroupBox4.Controls.Add(Me.AllCutOut)
        Me.GroupBox4.Controls.Add(Me.AlDelete)
        Me.GroupBox4.Controls.Add(Me.RecManLog)
        Me.GroupBox4.Controls.Add(Me.NormAudio)
        Me.GroupBox4.Controls.Add(Me.AlCopy)
        Me.GroupBox4.Location = New System.Drawing.Point(304, 34)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(283, 317)
        Me.GroupBox4.TabIndex = 293
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "PERMISSIONS"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DecKey)
        Me.GroupBox1.Controls.Add(Me.FGmain)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.PlayerName)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.PlayerPW)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.SetPlayerPath)
        Me.GroupBox1.Controls.Add(Me.myUser)
        Me.GroupBox1.Controls.Add(Me.InTask)
        Me.GroupBox1.Controls.Add(Me.PlStorePath)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(283, 317)
        Me.GroupBox1.TabIndex = 294
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GENERAL"
        '
        'Konfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(601, 615)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Setup_Help)
        Me.Controls.Add(Me.CDRerr)
        Me.Controls.Add(Me.PlPW2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.SetupHeader)
        Me.Controls.Add(Me.ExitSave)
        Me.Controls.Add(Me.ExitNoSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Konfig"
        Me.Text = "Setup"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExitNoSave As System.Windows.Forms.Button
    Friend WithEvents ExitSave As System.Windows.Forms.Button
    Friend WithEvents SetupHeader As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CDRerr As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents InTask As System.Windows.Forms.CheckBox
    Friend WithEvents RecManLog As System.Windows.Forms.CheckBox
    Friend WithEvents PlStorePath As System.Windows.Forms.TextBox
    Friend WithEvents myUser As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AlDelete As System.Windows.Forms.CheckBox
    Friend WithEvents AlCopy As System.Windows.Forms.CheckBox
    Friend WithEvents PlayerName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents AllCutOut As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PlPW2 As System.Windows.Forms.TextBox
    Friend WithEvents SetPlayerPath As System.Windows.Forms.Button
    Friend WithEvents PlayerPW As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Setup_Help As System.Windows.Forms.Button
    Public WithEvents RECPort As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RECIPadr As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NormAudio As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents IpPhoneAdr As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents iSSPort As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents iSSIPadr As System.Windows.Forms.TextBox
    Friend WithEvents CN As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FGmain As System.Windows.Forms.CheckBox
    Friend WithEvents iQMdock As System.Windows.Forms.CheckBox
    Friend WithEvents FGiqm As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents RCport As System.Windows.Forms.TextBox
    Friend WithEvents OwnTCP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NoteEdit As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RCmini As System.Windows.Forms.CheckBox
    Friend WithEvents RCpopup As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SetBackup As System.Windows.Forms.Button
    Friend WithEvents BUPath As System.Windows.Forms.TextBox
    Friend WithEvents AllowBackup As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DecKey As System.Windows.Forms.TextBox
End Class
