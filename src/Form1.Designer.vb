Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MainLog = New System.Windows.Forms.ListBox()
        Me.MediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ButPlay = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButStop = New System.Windows.Forms.Button()
        Me.Pause = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Psign = New System.Windows.Forms.TextBox()
        Me.Psec = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.MDP = New System.Windows.Forms.TextBox()
        Me.PHun = New System.Windows.Forms.TextBox()
        Me.HDP = New System.Windows.Forms.TextBox()
        Me.Pmin = New System.Windows.Forms.TextBox()
        Me.Phour = New System.Windows.Forms.TextBox()
        Me.ButREV = New System.Windows.Forms.Button()
        Me.ButFF = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabCaller = New System.Windows.Forms.Label()
        Me.LabCalled = New System.Windows.Forms.Label()
        Me.CreationT = New System.Windows.Forms.Label()
        Me.OrgUrl = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Status = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GoKonfig = New System.Windows.Forms.Button()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.MinButt = New System.Windows.Forms.Button()
        Me.PLabel1 = New System.Windows.Forms.Label()
        Me.PWTB = New System.Windows.Forms.TextBox()
        Me.innoLogo = New System.Windows.Forms.PictureBox()
        Me.RHeader = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SysStatus = New System.Windows.Forms.Label()
        Me.DirectorySearcher1 = New System.DirectoryServices.DirectorySearcher()
        Me.Period = New System.Windows.Forms.ComboBox()
        Me.ShowDir = New System.Windows.Forms.Button()
        Me.AbisZ = New System.Windows.Forms.Button()
        Me.AFilter = New System.Windows.Forms.TextBox()
        Me.ATNPB = New System.Windows.Forms.PictureBox()
        Me.BTNPB = New System.Windows.Forms.PictureBox()
        Me.BFilter = New System.Windows.Forms.TextBox()
        Me.IOio = New System.Windows.Forms.Button()
        Me.IOout = New System.Windows.Forms.Button()
        Me.IOin = New System.Windows.Forms.Button()
        Me.TagFilter = New System.Windows.Forms.ComboBox()
        Me.MLauss = New System.Windows.Forms.Button()
        Me.MLcopy = New System.Windows.Forms.Button()
        Me.MLdel = New System.Windows.Forms.Button()
        Me.MLmall = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrevRecord = New System.Windows.Forms.Button()
        Me.NextRecord = New System.Windows.Forms.Button()
        Me.PInning = New System.Windows.Forms.Button()
        Me.BeepButt = New System.Windows.Forms.Button()
        Me.Looping = New System.Windows.Forms.Button()
        Me.MyHelp = New System.Windows.Forms.Button()
        Me.ButMute = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.RecCNT = New System.Windows.Forms.TextBox()
        Me.PlistCnt = New System.Windows.Forms.TextBox()
        Me.VolVal = New System.Windows.Forms.TextBox()
        Me.EE = New System.Windows.Forms.Button()
        Me.PictureBoxMonat = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTag = New System.Windows.Forms.PictureBox()
        Me.Fusszeile = New System.Windows.Forms.Label()
        Me.LabMark = New System.Windows.Forms.Label()
        Me.LabProc = New System.Windows.Forms.Label()
        Me.LabEintr = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.InstantPlay = New System.Windows.Forms.Button()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.LabTTA = New System.Windows.Forms.Label()
        Me.LabID = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SOS_Play = New System.Windows.Forms.TextBox()
        Me.LedShow = New System.Windows.Forms.TextBox()
        Me.LedLoop = New System.Windows.Forms.TextBox()
        Me.LedPause = New System.Windows.Forms.TextBox()
        Me.LedIoIo = New System.Windows.Forms.TextBox()
        Me.LedIoIn = New System.Windows.Forms.TextBox()
        Me.LedIoOut = New System.Windows.Forms.TextBox()
        Me.LedBeep = New System.Windows.Forms.TextBox()
        Me.LedStop = New System.Windows.Forms.TextBox()
        Me.LedPlay = New System.Windows.Forms.TextBox()
        Me.LedEject = New System.Windows.Forms.TextBox()
        Me.LedMyV = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ChinRec = New System.Windows.Forms.TextBox()
        Me.RECstatus = New System.Windows.Forms.TextBox()
        Me.REClink = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RECtry = New System.Windows.Forms.Button()
        Me.RecRST = New System.Windows.Forms.Button()
        Me.FDim = New System.Windows.Forms.Label()
        Me.SymPause = New System.Windows.Forms.PictureBox()
        Me.SymStop = New System.Windows.Forms.PictureBox()
        Me.SymPlay = New System.Windows.Forms.PictureBox()
        Me.SymRW = New System.Windows.Forms.PictureBox()
        Me.SymFF = New System.Windows.Forms.PictureBox()
        Me.SymEE = New System.Windows.Forms.PictureBox()
        Me.leftVal = New System.Windows.Forms.TextBox()
        Me.RightVal = New System.Windows.Forms.TextBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.AussPin = New System.Windows.Forms.Button()
        Me.AussLoop = New System.Windows.Forms.Button()
        Me.AussA = New System.Windows.Forms.TextBox()
        Me.AussB = New System.Windows.Forms.TextBox()
        Me.AussLed = New System.Windows.Forms.TextBox()
        Me.AussB1 = New System.Windows.Forms.Button()
        Me.AussB2 = New System.Windows.Forms.Button()
        Me.ButX2 = New System.Windows.Forms.Button()
        Me.x22 = New System.Windows.Forms.TextBox()
        Me.Peak1 = New System.Windows.Forms.TextBox()
        Me.Peak2 = New System.Windows.Forms.TextBox()
        Me.Peak3 = New System.Windows.Forms.TextBox()
        Me.CNTdir = New System.Windows.Forms.Button()
        Me.JustPlay = New System.Windows.Forms.Button()
        Me.LedJustPlazt = New System.Windows.Forms.TextBox()
        Me.BrowseFolder = New System.Windows.Forms.Button()
        Me.BrowseDir = New System.Windows.Forms.Label()
        Me.iQMLink = New System.Windows.Forms.Button()
        Me.iQMLinkLed = New System.Windows.Forms.TextBox()
        Me.iQMLIst = New System.Windows.Forms.Button()
        Me.iQMablist = New System.Windows.Forms.TextBox()
        Me.iQMlistLed = New System.Windows.Forms.TextBox()
        Me.LabRC = New System.Windows.Forms.Label()
        Me.RecPosition2 = New MB.Controls.ColorSlider()
        Me.LabMaxDur2 = New System.Windows.Forms.TextBox()
        Me.EditNote = New System.Windows.Forms.Button()
        Me.Archiv = New System.Windows.Forms.Button()
        Me.LedArchiv = New System.Windows.Forms.TextBox()
        Me.RecLab = New System.Windows.Forms.Label()
        Me.iQMlab = New System.Windows.Forms.Label()
        Me.LabOriginal = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Labunknown = New System.Windows.Forms.Label()
        Me.LabMani = New System.Windows.Forms.Label()
        Me.NoteLabel1 = New System.Windows.Forms.Label()
        Me.NoteText = New System.Windows.Forms.TextBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.Volsumme2 = New System.Windows.Forms.TrackBar()
        Me.RightVolume2 = New System.Windows.Forms.TrackBar()
        Me.LeftVolume2 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.SetMyVol = New System.Windows.Forms.Button()
        Me.MyVol = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.innoVRLabel = New System.Windows.Forms.Label()
        Me.PlayRC = New System.Windows.Forms.Label()
        Me.LedVideo = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.S_Monat = New System.Windows.Forms.ComboBox()
        Me.NoFiles = New System.Windows.Forms.Label()
        Me.ButDic = New System.Windows.Forms.Button()
        Me.LedDic = New System.Windows.Forms.TextBox()
        Me.TransSW = New System.Windows.Forms.TrackBar()
        Me.TransPictureBox = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LedCon = New System.Windows.Forms.TextBox()
        Me.NoRoot = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GlimPlay = New System.Windows.Forms.PictureBox()
        Me.GlimSearch = New System.Windows.Forms.PictureBox()
        Me.Arbeitsbuffer = New System.Windows.Forms.ListBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.iQMArbeitsbuffer = New System.Windows.Forms.ListBox()
        Me.JobBuffer = New System.Windows.Forms.ListBox()
        Me.LabRecorder = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PLTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.RescUeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.picWave = New System.Windows.Forms.PictureBox()
        Me.TransProgressBAR = New ixbeDex.verticalProgressBAR()
        Me.VerticalProgressBAR2 = New ixbeDex.verticalProgressBAR()
        Me.VerticalProgressBAR3 = New ixbeDex.verticalProgressBAR()
        Me.VerticalProgressBAR1 = New ixbeDex.verticalProgressBAR()
        Me.OverFlowBar = New ixbeDex.verticalProgressBAR()
        CType(Me.MediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.innoLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ATNPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTNPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMonat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymRW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymEE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Volsumme2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightVolume2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftVolume2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransSW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GlimPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GlimSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLog
        '
        Me.MainLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.MainLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLog.ForeColor = System.Drawing.Color.White
        Me.MainLog.FormattingEnabled = True
        resources.ApplyResources(Me.MainLog, "MainLog")
        Me.MainLog.Name = "MainLog"
        Me.MainLog.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ToolTip1.SetToolTip(Me.MainLog, resources.GetString("MainLog.ToolTip"))
        '
        'MediaPlayer1
        '
        resources.ApplyResources(Me.MediaPlayer1, "MediaPlayer1")
        Me.MediaPlayer1.Name = "MediaPlayer1"
        Me.MediaPlayer1.OcxState = CType(resources.GetObject("MediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        '
        'ButPlay
        '
        Me.ButPlay.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ButPlay, "ButPlay")
        Me.ButPlay.ForeColor = System.Drawing.Color.White
        Me.ButPlay.Name = "ButPlay"
        Me.ToolTip1.SetToolTip(Me.ButPlay, resources.GetString("ButPlay.ToolTip"))
        Me.ButPlay.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'ButStop
        '
        Me.ButStop.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ButStop, "ButStop")
        Me.ButStop.ForeColor = System.Drawing.Color.White
        Me.ButStop.Name = "ButStop"
        Me.ToolTip1.SetToolTip(Me.ButStop, resources.GetString("ButStop.ToolTip"))
        Me.ButStop.UseVisualStyleBackColor = False
        '
        'Pause
        '
        Me.Pause.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Pause, "Pause")
        Me.Pause.ForeColor = System.Drawing.Color.White
        Me.Pause.Name = "Pause"
        Me.ToolTip1.SetToolTip(Me.Pause, resources.GetString("Pause.ToolTip"))
        Me.Pause.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Psign)
        Me.Panel1.Controls.Add(Me.Psec)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.MDP)
        Me.Panel1.Controls.Add(Me.PHun)
        Me.Panel1.Controls.Add(Me.HDP)
        Me.Panel1.Controls.Add(Me.Pmin)
        Me.Panel1.Controls.Add(Me.Phour)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Psign
        '
        Me.Psign.BackColor = System.Drawing.SystemColors.InfoText
        Me.Psign.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Psign, "Psign")
        Me.Psign.ForeColor = System.Drawing.Color.OrangeRed
        Me.Psign.Name = "Psign"
        Me.Psign.TabStop = False
        '
        'Psec
        '
        Me.Psec.BackColor = System.Drawing.SystemColors.InfoText
        Me.Psec.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Psec, "Psec")
        Me.Psec.ForeColor = System.Drawing.Color.OrangeRed
        Me.Psec.Name = "Psec"
        Me.Psec.ReadOnly = True
        Me.Psec.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Psec, resources.GetString("Psec.ToolTip"))
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.ForeColor = System.Drawing.Color.OrangeRed
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.TabStop = False
        '
        'MDP
        '
        Me.MDP.BackColor = System.Drawing.SystemColors.InfoText
        Me.MDP.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.MDP, "MDP")
        Me.MDP.ForeColor = System.Drawing.Color.OrangeRed
        Me.MDP.Name = "MDP"
        Me.MDP.TabStop = False
        '
        'PHun
        '
        Me.PHun.BackColor = System.Drawing.SystemColors.InfoText
        Me.PHun.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.PHun, "PHun")
        Me.PHun.ForeColor = System.Drawing.Color.OrangeRed
        Me.PHun.Name = "PHun"
        Me.PHun.ReadOnly = True
        Me.PHun.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PHun, resources.GetString("PHun.ToolTip"))
        '
        'HDP
        '
        Me.HDP.BackColor = System.Drawing.SystemColors.InfoText
        Me.HDP.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.HDP, "HDP")
        Me.HDP.ForeColor = System.Drawing.Color.OrangeRed
        Me.HDP.Name = "HDP"
        Me.HDP.TabStop = False
        '
        'Pmin
        '
        Me.Pmin.BackColor = System.Drawing.SystemColors.InfoText
        Me.Pmin.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Pmin, "Pmin")
        Me.Pmin.ForeColor = System.Drawing.Color.OrangeRed
        Me.Pmin.Name = "Pmin"
        Me.Pmin.ReadOnly = True
        Me.Pmin.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pmin, resources.GetString("Pmin.ToolTip"))
        '
        'Phour
        '
        Me.Phour.BackColor = System.Drawing.SystemColors.InfoText
        Me.Phour.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Phour, "Phour")
        Me.Phour.ForeColor = System.Drawing.Color.OrangeRed
        Me.Phour.Name = "Phour"
        Me.Phour.ReadOnly = True
        Me.Phour.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Phour, resources.GetString("Phour.ToolTip"))
        '
        'ButREV
        '
        Me.ButREV.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ButREV, "ButREV")
        Me.ButREV.ForeColor = System.Drawing.Color.White
        Me.ButREV.Name = "ButREV"
        Me.ToolTip1.SetToolTip(Me.ButREV, resources.GetString("ButREV.ToolTip"))
        Me.ButREV.UseVisualStyleBackColor = False
        '
        'ButFF
        '
        Me.ButFF.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ButFF, "ButFF")
        Me.ButFF.ForeColor = System.Drawing.Color.White
        Me.ButFF.Name = "ButFF"
        Me.ToolTip1.SetToolTip(Me.ButFF, resources.GetString("ButFF.ToolTip"))
        Me.ButFF.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'LabCaller
        '
        Me.LabCaller.BackColor = System.Drawing.Color.DimGray
        Me.LabCaller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabCaller, "LabCaller")
        Me.LabCaller.ForeColor = System.Drawing.Color.White
        Me.LabCaller.Name = "LabCaller"
        Me.ToolTip1.SetToolTip(Me.LabCaller, resources.GetString("LabCaller.ToolTip"))
        '
        'LabCalled
        '
        Me.LabCalled.BackColor = System.Drawing.Color.DimGray
        Me.LabCalled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabCalled, "LabCalled")
        Me.LabCalled.ForeColor = System.Drawing.Color.White
        Me.LabCalled.Name = "LabCalled"
        Me.ToolTip1.SetToolTip(Me.LabCalled, resources.GetString("LabCalled.ToolTip"))
        '
        'CreationT
        '
        Me.CreationT.BackColor = System.Drawing.Color.DimGray
        Me.CreationT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.CreationT, "CreationT")
        Me.CreationT.ForeColor = System.Drawing.Color.White
        Me.CreationT.Name = "CreationT"
        Me.ToolTip1.SetToolTip(Me.CreationT, resources.GetString("CreationT.ToolTip"))
        '
        'OrgUrl
        '
        Me.OrgUrl.BackColor = System.Drawing.Color.DimGray
        Me.OrgUrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.OrgUrl, "OrgUrl")
        Me.OrgUrl.ForeColor = System.Drawing.Color.White
        Me.OrgUrl.Name = "OrgUrl"
        Me.ToolTip1.SetToolTip(Me.OrgUrl, resources.GetString("OrgUrl.ToolTip"))
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, resources.GetString("PictureBox3.ToolTip"))
        '
        'Status
        '
        Me.Status.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Status, "Status")
        Me.Status.ForeColor = System.Drawing.Color.White
        Me.Status.Name = "Status"
        Me.ToolTip1.SetToolTip(Me.Status, resources.GetString("Status.ToolTip"))
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, resources.GetString("PictureBox4.ToolTip"))
        '
        'GoKonfig
        '
        Me.GoKonfig.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.GoKonfig, "GoKonfig")
        Me.GoKonfig.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.GoKonfig.FlatAppearance.BorderSize = 0
        Me.GoKonfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.GoKonfig.ForeColor = System.Drawing.Color.Transparent
        Me.GoKonfig.Name = "GoKonfig"
        Me.ToolTip1.SetToolTip(Me.GoKonfig, resources.GetString("GoKonfig.ToolTip"))
        Me.GoKonfig.UseVisualStyleBackColor = False
        '
        'ExitBut
        '
        Me.ExitBut.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ExitBut, "ExitBut")
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ExitBut.FlatAppearance.BorderSize = 4
        Me.ExitBut.ForeColor = System.Drawing.Color.White
        Me.ExitBut.Name = "ExitBut"
        Me.ToolTip1.SetToolTip(Me.ExitBut, resources.GetString("ExitBut.ToolTip"))
        Me.ExitBut.UseVisualStyleBackColor = False
        '
        'MinButt
        '
        Me.MinButt.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MinButt, "MinButt")
        Me.MinButt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MinButt.FlatAppearance.BorderSize = 4
        Me.MinButt.ForeColor = System.Drawing.Color.White
        Me.MinButt.Name = "MinButt"
        Me.ToolTip1.SetToolTip(Me.MinButt, resources.GetString("MinButt.ToolTip"))
        Me.MinButt.UseVisualStyleBackColor = False
        '
        'PLabel1
        '
        Me.PLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        resources.ApplyResources(Me.PLabel1, "PLabel1")
        Me.PLabel1.ForeColor = System.Drawing.Color.White
        Me.PLabel1.Name = "PLabel1"
        Me.ToolTip1.SetToolTip(Me.PLabel1, resources.GetString("PLabel1.ToolTip"))
        '
        'PWTB
        '
        Me.PWTB.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.PWTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PWTB.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PWTB, "PWTB")
        Me.PWTB.Name = "PWTB"
        Me.PWTB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PWTB, resources.GetString("PWTB.ToolTip"))
        '
        'innoLogo
        '
        Me.innoLogo.BackColor = System.Drawing.Color.Transparent
        Me.innoLogo.BackgroundImage = My.Resources.Resources.Logo4
        resources.ApplyResources(Me.innoLogo, "innoLogo")
        Me.innoLogo.Name = "innoLogo"
        Me.innoLogo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.innoLogo, resources.GetString("innoLogo.ToolTip"))
        '
        'RHeader
        '
        Me.RHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        resources.ApplyResources(Me.RHeader, "RHeader")
        Me.RHeader.ForeColor = System.Drawing.Color.White
        Me.RHeader.Name = "RHeader"
        Me.ToolTip1.SetToolTip(Me.RHeader, resources.GetString("RHeader.ToolTip"))
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'SysStatus
        '
        Me.SysStatus.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SysStatus, "SysStatus")
        Me.SysStatus.ForeColor = System.Drawing.Color.White
        Me.SysStatus.Name = "SysStatus"
        Me.ToolTip1.SetToolTip(Me.SysStatus, resources.GetString("SysStatus.ToolTip"))
        '
        'DirectorySearcher1
        '
        Me.DirectorySearcher1.ClientTimeout = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerPageTimeLimit = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerTimeLimit = System.TimeSpan.Parse("-00:00:01")
        '
        'Period
        '
        Me.Period.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        resources.ApplyResources(Me.Period, "Period")
        Me.Period.ForeColor = System.Drawing.Color.White
        Me.Period.FormattingEnabled = True
        Me.Period.Name = "Period"
        Me.ToolTip1.SetToolTip(Me.Period, resources.GetString("Period.ToolTip"))
        '
        'ShowDir
        '
        Me.ShowDir.BackColor = System.Drawing.Color.DimGray
        Me.ShowDir.BackgroundImage = My.Resources.Resources.Lupe1
        resources.ApplyResources(Me.ShowDir, "ShowDir")
        Me.ShowDir.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ShowDir.FlatAppearance.BorderSize = 0
        Me.ShowDir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ShowDir.ForeColor = System.Drawing.Color.Transparent
        Me.ShowDir.Name = "ShowDir"
        Me.ToolTip1.SetToolTip(Me.ShowDir, resources.GetString("ShowDir.ToolTip"))
        Me.ShowDir.UseVisualStyleBackColor = False
        '
        'AbisZ
        '
        Me.AbisZ.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AbisZ, "AbisZ")
        Me.AbisZ.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.AbisZ.FlatAppearance.BorderSize = 0
        Me.AbisZ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.AbisZ.ForeColor = System.Drawing.Color.Transparent
        Me.AbisZ.Name = "AbisZ"
        Me.ToolTip1.SetToolTip(Me.AbisZ, resources.GetString("AbisZ.ToolTip"))
        Me.AbisZ.UseVisualStyleBackColor = False
        '
        'AFilter
        '
        Me.AFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.AFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.AFilter, "AFilter")
        Me.AFilter.ForeColor = System.Drawing.Color.White
        Me.AFilter.Name = "AFilter"
        Me.ToolTip1.SetToolTip(Me.AFilter, resources.GetString("AFilter.ToolTip"))
        '
        'ATNPB
        '
        Me.ATNPB.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.ATNPB, "ATNPB")
        Me.ATNPB.Name = "ATNPB"
        Me.ATNPB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ATNPB, resources.GetString("ATNPB.ToolTip"))
        '
        'BTNPB
        '
        Me.BTNPB.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BTNPB, "BTNPB")
        Me.BTNPB.Name = "BTNPB"
        Me.BTNPB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BTNPB, resources.GetString("BTNPB.ToolTip"))
        '
        'BFilter
        '
        Me.BFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.BFilter, "BFilter")
        Me.BFilter.ForeColor = System.Drawing.Color.White
        Me.BFilter.Name = "BFilter"
        Me.ToolTip1.SetToolTip(Me.BFilter, resources.GetString("BFilter.ToolTip"))
        '
        'IOio
        '
        Me.IOio.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.IOio, "IOio")
        Me.IOio.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.IOio.FlatAppearance.BorderSize = 0
        Me.IOio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.IOio.ForeColor = System.Drawing.Color.Transparent
        Me.IOio.Name = "IOio"
        Me.ToolTip1.SetToolTip(Me.IOio, resources.GetString("IOio.ToolTip"))
        Me.IOio.UseVisualStyleBackColor = False
        '
        'IOout
        '
        Me.IOout.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.IOout, "IOout")
        Me.IOout.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.IOout.FlatAppearance.BorderSize = 0
        Me.IOout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.IOout.ForeColor = System.Drawing.Color.Transparent
        Me.IOout.Name = "IOout"
        Me.ToolTip1.SetToolTip(Me.IOout, resources.GetString("IOout.ToolTip"))
        Me.IOout.UseVisualStyleBackColor = False
        '
        'IOin
        '
        Me.IOin.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.IOin, "IOin")
        Me.IOin.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.IOin.FlatAppearance.BorderSize = 0
        Me.IOin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.IOin.ForeColor = System.Drawing.Color.Transparent
        Me.IOin.Name = "IOin"
        Me.ToolTip1.SetToolTip(Me.IOin, resources.GetString("IOin.ToolTip"))
        Me.IOin.UseVisualStyleBackColor = False
        '
        'TagFilter
        '
        Me.TagFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        resources.ApplyResources(Me.TagFilter, "TagFilter")
        Me.TagFilter.ForeColor = System.Drawing.Color.White
        Me.TagFilter.FormattingEnabled = True
        Me.TagFilter.Name = "TagFilter"
        Me.ToolTip1.SetToolTip(Me.TagFilter, resources.GetString("TagFilter.ToolTip"))
        '
        'MLauss
        '
        Me.MLauss.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MLauss, "MLauss")
        Me.MLauss.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MLauss.FlatAppearance.BorderSize = 0
        Me.MLauss.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MLauss.ForeColor = System.Drawing.Color.Transparent
        Me.MLauss.Name = "MLauss"
        Me.ToolTip1.SetToolTip(Me.MLauss, resources.GetString("MLauss.ToolTip"))
        Me.MLauss.UseVisualStyleBackColor = False
        '
        'MLcopy
        '
        Me.MLcopy.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MLcopy, "MLcopy")
        Me.MLcopy.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MLcopy.FlatAppearance.BorderSize = 0
        Me.MLcopy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MLcopy.ForeColor = System.Drawing.Color.Transparent
        Me.MLcopy.Name = "MLcopy"
        Me.ToolTip1.SetToolTip(Me.MLcopy, resources.GetString("MLcopy.ToolTip"))
        Me.MLcopy.UseVisualStyleBackColor = False
        '
        'MLdel
        '
        Me.MLdel.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MLdel, "MLdel")
        Me.MLdel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MLdel.FlatAppearance.BorderSize = 0
        Me.MLdel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MLdel.ForeColor = System.Drawing.Color.Transparent
        Me.MLdel.Name = "MLdel"
        Me.ToolTip1.SetToolTip(Me.MLdel, resources.GetString("MLdel.ToolTip"))
        Me.MLdel.UseVisualStyleBackColor = False
        '
        'MLmall
        '
        Me.MLmall.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MLmall, "MLmall")
        Me.MLmall.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MLmall.FlatAppearance.BorderSize = 0
        Me.MLmall.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MLmall.ForeColor = System.Drawing.Color.Transparent
        Me.MLmall.Name = "MLmall"
        Me.ToolTip1.SetToolTip(Me.MLmall, resources.GetString("MLmall.ToolTip"))
        Me.MLmall.UseVisualStyleBackColor = False
        '
        'PrevRecord
        '
        Me.PrevRecord.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PrevRecord, "PrevRecord")
        Me.PrevRecord.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.PrevRecord.FlatAppearance.BorderSize = 0
        Me.PrevRecord.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.PrevRecord.ForeColor = System.Drawing.Color.Transparent
        Me.PrevRecord.Name = "PrevRecord"
        Me.ToolTip1.SetToolTip(Me.PrevRecord, resources.GetString("PrevRecord.ToolTip"))
        Me.PrevRecord.UseVisualStyleBackColor = False
        '
        'NextRecord
        '
        Me.NextRecord.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.NextRecord, "NextRecord")
        Me.NextRecord.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.NextRecord.FlatAppearance.BorderSize = 0
        Me.NextRecord.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.NextRecord.ForeColor = System.Drawing.Color.Transparent
        Me.NextRecord.Name = "NextRecord"
        Me.ToolTip1.SetToolTip(Me.NextRecord, resources.GetString("NextRecord.ToolTip"))
        Me.NextRecord.UseVisualStyleBackColor = False
        '
        'PInning
        '
        Me.PInning.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PInning, "PInning")
        Me.PInning.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.PInning.FlatAppearance.BorderSize = 0
        Me.PInning.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.PInning.ForeColor = System.Drawing.Color.Transparent
        Me.PInning.Name = "PInning"
        Me.ToolTip1.SetToolTip(Me.PInning, resources.GetString("PInning.ToolTip"))
        Me.PInning.UseVisualStyleBackColor = False
        '
        'BeepButt
        '
        Me.BeepButt.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.BeepButt, "BeepButt")
        Me.BeepButt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BeepButt.FlatAppearance.BorderSize = 0
        Me.BeepButt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BeepButt.ForeColor = System.Drawing.Color.Transparent
        Me.BeepButt.Name = "BeepButt"
        Me.ToolTip1.SetToolTip(Me.BeepButt, resources.GetString("BeepButt.ToolTip"))
        Me.BeepButt.UseVisualStyleBackColor = False
        '
        'Looping
        '
        Me.Looping.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Looping, "Looping")
        Me.Looping.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Looping.FlatAppearance.BorderSize = 0
        Me.Looping.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Looping.ForeColor = System.Drawing.Color.Transparent
        Me.Looping.Name = "Looping"
        Me.ToolTip1.SetToolTip(Me.Looping, resources.GetString("Looping.ToolTip"))
        Me.Looping.UseVisualStyleBackColor = False
        '
        'MyHelp
        '
        Me.MyHelp.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MyHelp, "MyHelp")
        Me.MyHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MyHelp.FlatAppearance.BorderSize = 0
        Me.MyHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MyHelp.ForeColor = System.Drawing.Color.Transparent
        Me.MyHelp.Name = "MyHelp"
        Me.ToolTip1.SetToolTip(Me.MyHelp, resources.GetString("MyHelp.ToolTip"))
        Me.MyHelp.UseVisualStyleBackColor = False
        '
        'ButMute
        '
        Me.ButMute.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ButMute, "ButMute")
        Me.ButMute.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButMute.FlatAppearance.BorderSize = 0
        Me.ButMute.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButMute.ForeColor = System.Drawing.Color.Transparent
        Me.ButMute.Name = "ButMute"
        Me.ToolTip1.SetToolTip(Me.ButMute, resources.GetString("ButMute.ToolTip"))
        Me.ButMute.UseVisualStyleBackColor = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, resources.GetString("PictureBox6.ToolTip"))
        '
        'RecCNT
        '
        Me.RecCNT.BackColor = System.Drawing.Color.Black
        Me.RecCNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RecCNT, "RecCNT")
        Me.RecCNT.ForeColor = System.Drawing.Color.OrangeRed
        Me.RecCNT.Name = "RecCNT"
        Me.RecCNT.ReadOnly = True
        Me.RecCNT.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RecCNT, resources.GetString("RecCNT.ToolTip"))
        '
        'PlistCnt
        '
        Me.PlistCnt.BackColor = System.Drawing.Color.Black
        Me.PlistCnt.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.PlistCnt, "PlistCnt")
        Me.PlistCnt.ForeColor = System.Drawing.Color.OrangeRed
        Me.PlistCnt.Name = "PlistCnt"
        Me.PlistCnt.ReadOnly = True
        Me.PlistCnt.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PlistCnt, resources.GetString("PlistCnt.ToolTip"))
        '
        'VolVal
        '
        Me.VolVal.BackColor = System.Drawing.Color.Black
        Me.VolVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.VolVal, "VolVal")
        Me.VolVal.ForeColor = System.Drawing.Color.OrangeRed
        Me.VolVal.Name = "VolVal"
        Me.VolVal.ReadOnly = True
        Me.VolVal.TabStop = False
        Me.ToolTip1.SetToolTip(Me.VolVal, resources.GetString("VolVal.ToolTip"))
        '
        'EE
        '
        Me.EE.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.EE, "EE")
        Me.EE.ForeColor = System.Drawing.Color.White
        Me.EE.Name = "EE"
        Me.ToolTip1.SetToolTip(Me.EE, resources.GetString("EE.ToolTip"))
        Me.EE.UseVisualStyleBackColor = False
        '
        'PictureBoxMonat
        '
        Me.PictureBoxMonat.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBoxMonat, "PictureBoxMonat")
        Me.PictureBoxMonat.Name = "PictureBoxMonat"
        Me.PictureBoxMonat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxMonat, resources.GetString("PictureBoxMonat.ToolTip"))
        '
        'PictureBoxTag
        '
        Me.PictureBoxTag.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBoxTag, "PictureBoxTag")
        Me.PictureBoxTag.Name = "PictureBoxTag"
        Me.PictureBoxTag.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxTag, resources.GetString("PictureBoxTag.ToolTip"))
        '
        'Fusszeile
        '
        Me.Fusszeile.BackColor = System.Drawing.Color.DimGray
        Me.Fusszeile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Fusszeile, "Fusszeile")
        Me.Fusszeile.ForeColor = System.Drawing.Color.White
        Me.Fusszeile.Name = "Fusszeile"
        Me.ToolTip1.SetToolTip(Me.Fusszeile, resources.GetString("Fusszeile.ToolTip"))
        '
        'LabMark
        '
        Me.LabMark.BackColor = System.Drawing.Color.DimGray
        Me.LabMark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabMark, "LabMark")
        Me.LabMark.ForeColor = System.Drawing.Color.White
        Me.LabMark.Name = "LabMark"
        Me.ToolTip1.SetToolTip(Me.LabMark, resources.GetString("LabMark.ToolTip"))
        '
        'LabProc
        '
        Me.LabProc.BackColor = System.Drawing.Color.DimGray
        Me.LabProc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabProc, "LabProc")
        Me.LabProc.ForeColor = System.Drawing.Color.White
        Me.LabProc.Name = "LabProc"
        Me.ToolTip1.SetToolTip(Me.LabProc, resources.GetString("LabProc.ToolTip"))
        '
        'LabEintr
        '
        Me.LabEintr.BackColor = System.Drawing.Color.DimGray
        Me.LabEintr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabEintr, "LabEintr")
        Me.LabEintr.ForeColor = System.Drawing.Color.White
        Me.LabEintr.Name = "LabEintr"
        Me.ToolTip1.SetToolTip(Me.LabEintr, resources.GetString("LabEintr.ToolTip"))
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, resources.GetString("PictureBox9.ToolTip"))
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, resources.GetString("PictureBox10.ToolTip"))
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox11, resources.GetString("PictureBox11.ToolTip"))
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.DimGray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'InstantPlay
        '
        Me.InstantPlay.BackColor = System.Drawing.Color.DimGray
        Me.InstantPlay.BackgroundImage = My.Resources.Resources.SOS2
        resources.ApplyResources(Me.InstantPlay, "InstantPlay")
        Me.InstantPlay.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.InstantPlay.FlatAppearance.BorderSize = 0
        Me.InstantPlay.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.InstantPlay.ForeColor = System.Drawing.Color.Red
        Me.InstantPlay.Name = "InstantPlay"
        Me.ToolTip1.SetToolTip(Me.InstantPlay, resources.GetString("InstantPlay.ToolTip"))
        Me.InstantPlay.UseVisualStyleBackColor = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Gray
        Me.PictureBox12.BackgroundImage = My.Resources.Resources.TTA1
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox12, resources.GetString("PictureBox12.ToolTip"))
        '
        'LabTTA
        '
        Me.LabTTA.BackColor = System.Drawing.Color.DimGray
        Me.LabTTA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabTTA, "LabTTA")
        Me.LabTTA.ForeColor = System.Drawing.Color.White
        Me.LabTTA.Name = "LabTTA"
        Me.ToolTip1.SetToolTip(Me.LabTTA, resources.GetString("LabTTA.ToolTip"))
        '
        'LabID
        '
        Me.LabID.BackColor = System.Drawing.Color.DimGray
        Me.LabID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabID, "LabID")
        Me.LabID.ForeColor = System.Drawing.Color.White
        Me.LabID.Name = "LabID"
        Me.ToolTip1.SetToolTip(Me.LabID, resources.GetString("LabID.ToolTip"))
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DimGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.DimGray
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.DimGray
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.DimGray
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'SOS_Play
        '
        resources.ApplyResources(Me.SOS_Play, "SOS_Play")
        Me.SOS_Play.BackColor = System.Drawing.Color.Gray
        Me.SOS_Play.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SOS_Play.MaximumSize = New System.Drawing.Size(40, 10)
        Me.SOS_Play.MinimumSize = New System.Drawing.Size(40, 10)
        Me.SOS_Play.Name = "SOS_Play"
        Me.ToolTip1.SetToolTip(Me.SOS_Play, resources.GetString("SOS_Play.ToolTip"))
        '
        'LedShow
        '
        resources.ApplyResources(Me.LedShow, "LedShow")
        Me.LedShow.BackColor = System.Drawing.Color.Gray
        Me.LedShow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedShow.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedShow.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedShow.Name = "LedShow"
        Me.ToolTip1.SetToolTip(Me.LedShow, resources.GetString("LedShow.ToolTip"))
        '
        'LedLoop
        '
        resources.ApplyResources(Me.LedLoop, "LedLoop")
        Me.LedLoop.BackColor = System.Drawing.Color.Gray
        Me.LedLoop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedLoop.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedLoop.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedLoop.Name = "LedLoop"
        Me.ToolTip1.SetToolTip(Me.LedLoop, resources.GetString("LedLoop.ToolTip"))
        '
        'LedPause
        '
        resources.ApplyResources(Me.LedPause, "LedPause")
        Me.LedPause.BackColor = System.Drawing.Color.Gray
        Me.LedPause.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedPause.MaximumSize = New System.Drawing.Size(49, 10)
        Me.LedPause.MinimumSize = New System.Drawing.Size(49, 10)
        Me.LedPause.Name = "LedPause"
        Me.ToolTip1.SetToolTip(Me.LedPause, resources.GetString("LedPause.ToolTip"))
        '
        'LedIoIo
        '
        resources.ApplyResources(Me.LedIoIo, "LedIoIo")
        Me.LedIoIo.BackColor = System.Drawing.Color.Gray
        Me.LedIoIo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedIoIo.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedIoIo.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedIoIo.Name = "LedIoIo"
        Me.ToolTip1.SetToolTip(Me.LedIoIo, resources.GetString("LedIoIo.ToolTip"))
        '
        'LedIoIn
        '
        resources.ApplyResources(Me.LedIoIn, "LedIoIn")
        Me.LedIoIn.BackColor = System.Drawing.Color.Gray
        Me.LedIoIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedIoIn.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedIoIn.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedIoIn.Name = "LedIoIn"
        Me.ToolTip1.SetToolTip(Me.LedIoIn, resources.GetString("LedIoIn.ToolTip"))
        '
        'LedIoOut
        '
        resources.ApplyResources(Me.LedIoOut, "LedIoOut")
        Me.LedIoOut.BackColor = System.Drawing.Color.Gray
        Me.LedIoOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedIoOut.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedIoOut.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedIoOut.Name = "LedIoOut"
        Me.ToolTip1.SetToolTip(Me.LedIoOut, resources.GetString("LedIoOut.ToolTip"))
        '
        'LedBeep
        '
        resources.ApplyResources(Me.LedBeep, "LedBeep")
        Me.LedBeep.BackColor = System.Drawing.Color.Gray
        Me.LedBeep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedBeep.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedBeep.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedBeep.Name = "LedBeep"
        Me.ToolTip1.SetToolTip(Me.LedBeep, resources.GetString("LedBeep.ToolTip"))
        '
        'LedStop
        '
        resources.ApplyResources(Me.LedStop, "LedStop")
        Me.LedStop.BackColor = System.Drawing.Color.Gray
        Me.LedStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedStop.MaximumSize = New System.Drawing.Size(49, 10)
        Me.LedStop.MinimumSize = New System.Drawing.Size(49, 10)
        Me.LedStop.Name = "LedStop"
        Me.ToolTip1.SetToolTip(Me.LedStop, resources.GetString("LedStop.ToolTip"))
        '
        'LedPlay
        '
        resources.ApplyResources(Me.LedPlay, "LedPlay")
        Me.LedPlay.BackColor = System.Drawing.Color.Gray
        Me.LedPlay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedPlay.MaximumSize = New System.Drawing.Size(49, 10)
        Me.LedPlay.MinimumSize = New System.Drawing.Size(49, 10)
        Me.LedPlay.Name = "LedPlay"
        Me.ToolTip1.SetToolTip(Me.LedPlay, resources.GetString("LedPlay.ToolTip"))
        '
        'LedEject
        '
        resources.ApplyResources(Me.LedEject, "LedEject")
        Me.LedEject.BackColor = System.Drawing.Color.Gray
        Me.LedEject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedEject.MaximumSize = New System.Drawing.Size(49, 10)
        Me.LedEject.MinimumSize = New System.Drawing.Size(49, 10)
        Me.LedEject.Name = "LedEject"
        Me.ToolTip1.SetToolTip(Me.LedEject, resources.GetString("LedEject.ToolTip"))
        '
        'LedMyV
        '
        resources.ApplyResources(Me.LedMyV, "LedMyV")
        Me.LedMyV.BackColor = System.Drawing.Color.Gray
        Me.LedMyV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedMyV.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedMyV.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedMyV.Name = "LedMyV"
        Me.ToolTip1.SetToolTip(Me.LedMyV, resources.GetString("LedMyV.ToolTip"))
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.DimGray
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.ForeColor = System.Drawing.Color.White
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ToolTip1.SetToolTip(Me.ListView1, resources.GetString("ListView1.ToolTip"))
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ChinRec
        '
        Me.ChinRec.BackColor = System.Drawing.Color.Black
        Me.ChinRec.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.ChinRec, "ChinRec")
        Me.ChinRec.ForeColor = System.Drawing.Color.OrangeRed
        Me.ChinRec.Name = "ChinRec"
        Me.ChinRec.ReadOnly = True
        Me.ChinRec.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ChinRec, resources.GetString("ChinRec.ToolTip"))
        '
        'RECstatus
        '
        resources.ApplyResources(Me.RECstatus, "RECstatus")
        Me.RECstatus.BackColor = System.Drawing.Color.Gray
        Me.RECstatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RECstatus.MaximumSize = New System.Drawing.Size(40, 10)
        Me.RECstatus.MinimumSize = New System.Drawing.Size(40, 10)
        Me.RECstatus.Name = "RECstatus"
        Me.ToolTip1.SetToolTip(Me.RECstatus, resources.GetString("RECstatus.ToolTip"))
        '
        'REClink
        '
        Me.REClink.BackColor = System.Drawing.Color.Red
        Me.REClink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.REClink, "REClink")
        Me.REClink.MaximumSize = New System.Drawing.Size(40, 10)
        Me.REClink.MinimumSize = New System.Drawing.Size(40, 10)
        Me.REClink.Name = "REClink"
        Me.ToolTip1.SetToolTip(Me.REClink, resources.GetString("REClink.ToolTip"))
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.DimGray
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Name = "Label22"
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'RECtry
        '
        Me.RECtry.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RECtry, "RECtry")
        Me.RECtry.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.RECtry.FlatAppearance.BorderSize = 0
        Me.RECtry.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.RECtry.ForeColor = System.Drawing.Color.Transparent
        Me.RECtry.Name = "RECtry"
        Me.ToolTip1.SetToolTip(Me.RECtry, resources.GetString("RECtry.ToolTip"))
        Me.RECtry.UseVisualStyleBackColor = False
        '
        'RecRST
        '
        Me.RecRST.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RecRST, "RecRST")
        Me.RecRST.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.RecRST.FlatAppearance.BorderSize = 0
        Me.RecRST.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.RecRST.ForeColor = System.Drawing.Color.Transparent
        Me.RecRST.Name = "RecRST"
        Me.ToolTip1.SetToolTip(Me.RecRST, resources.GetString("RecRST.ToolTip"))
        Me.RecRST.UseVisualStyleBackColor = False
        '
        'FDim
        '
        Me.FDim.BackColor = System.Drawing.Color.DimGray
        Me.FDim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.FDim, "FDim")
        Me.FDim.ForeColor = System.Drawing.Color.White
        Me.FDim.Name = "FDim"
        Me.ToolTip1.SetToolTip(Me.FDim, resources.GetString("FDim.ToolTip"))
        '
        'SymPause
        '
        Me.SymPause.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SymPause, "SymPause")
        Me.SymPause.Name = "SymPause"
        Me.SymPause.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SymPause, resources.GetString("SymPause.ToolTip"))
        '
        'SymStop
        '
        Me.SymStop.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SymStop, "SymStop")
        Me.SymStop.Name = "SymStop"
        Me.SymStop.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SymStop, resources.GetString("SymStop.ToolTip"))
        '
        'SymPlay
        '
        Me.SymPlay.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SymPlay, "SymPlay")
        Me.SymPlay.Name = "SymPlay"
        Me.SymPlay.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SymPlay, resources.GetString("SymPlay.ToolTip"))
        '
        'SymRW
        '
        Me.SymRW.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SymRW, "SymRW")
        Me.SymRW.Name = "SymRW"
        Me.SymRW.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SymRW, resources.GetString("SymRW.ToolTip"))
        '
        'SymFF
        '
        Me.SymFF.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SymFF, "SymFF")
        Me.SymFF.Name = "SymFF"
        Me.SymFF.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SymFF, resources.GetString("SymFF.ToolTip"))
        '
        'SymEE
        '
        Me.SymEE.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SymEE, "SymEE")
        Me.SymEE.Name = "SymEE"
        Me.SymEE.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SymEE, resources.GetString("SymEE.ToolTip"))
        '
        'leftVal
        '
        Me.leftVal.BackColor = System.Drawing.Color.Black
        Me.leftVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.leftVal, "leftVal")
        Me.leftVal.ForeColor = System.Drawing.Color.OrangeRed
        Me.leftVal.Name = "leftVal"
        Me.leftVal.ReadOnly = True
        Me.leftVal.TabStop = False
        Me.ToolTip1.SetToolTip(Me.leftVal, resources.GetString("leftVal.ToolTip"))
        '
        'RightVal
        '
        Me.RightVal.BackColor = System.Drawing.Color.Black
        Me.RightVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RightVal, "RightVal")
        Me.RightVal.ForeColor = System.Drawing.Color.OrangeRed
        Me.RightVal.Name = "RightVal"
        Me.RightVal.ReadOnly = True
        Me.RightVal.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RightVal, resources.GetString("RightVal.ToolTip"))
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, resources.GetString("PictureBox13.ToolTip"))
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox14, resources.GetString("PictureBox14.ToolTip"))
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox15, resources.GetString("PictureBox15.ToolTip"))
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox16, resources.GetString("PictureBox16.ToolTip"))
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox17, resources.GetString("PictureBox17.ToolTip"))
        '
        'AussPin
        '
        Me.AussPin.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AussPin, "AussPin")
        Me.AussPin.ForeColor = System.Drawing.Color.White
        Me.AussPin.Name = "AussPin"
        Me.ToolTip1.SetToolTip(Me.AussPin, resources.GetString("AussPin.ToolTip"))
        Me.AussPin.UseVisualStyleBackColor = False
        '
        'AussLoop
        '
        Me.AussLoop.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AussLoop, "AussLoop")
        Me.AussLoop.ForeColor = System.Drawing.Color.White
        Me.AussLoop.Name = "AussLoop"
        Me.ToolTip1.SetToolTip(Me.AussLoop, resources.GetString("AussLoop.ToolTip"))
        Me.AussLoop.UseVisualStyleBackColor = False
        '
        'AussA
        '
        Me.AussA.BackColor = System.Drawing.Color.Black
        Me.AussA.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.AussA, "AussA")
        Me.AussA.ForeColor = System.Drawing.Color.OrangeRed
        Me.AussA.Name = "AussA"
        Me.AussA.ReadOnly = True
        Me.AussA.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AussA, resources.GetString("AussA.ToolTip"))
        '
        'AussB
        '
        Me.AussB.BackColor = System.Drawing.Color.Black
        Me.AussB.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.AussB, "AussB")
        Me.AussB.ForeColor = System.Drawing.Color.OrangeRed
        Me.AussB.Name = "AussB"
        Me.AussB.ReadOnly = True
        Me.AussB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AussB, resources.GetString("AussB.ToolTip"))
        '
        'AussLed
        '
        resources.ApplyResources(Me.AussLed, "AussLed")
        Me.AussLed.BackColor = System.Drawing.Color.Gray
        Me.AussLed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AussLed.MaximumSize = New System.Drawing.Size(40, 10)
        Me.AussLed.MinimumSize = New System.Drawing.Size(40, 10)
        Me.AussLed.Name = "AussLed"
        Me.ToolTip1.SetToolTip(Me.AussLed, resources.GetString("AussLed.ToolTip"))
        '
        'AussB1
        '
        Me.AussB1.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AussB1, "AussB1")
        Me.AussB1.ForeColor = System.Drawing.Color.White
        Me.AussB1.Name = "AussB1"
        Me.ToolTip1.SetToolTip(Me.AussB1, resources.GetString("AussB1.ToolTip"))
        Me.AussB1.UseVisualStyleBackColor = False
        '
        'AussB2
        '
        Me.AussB2.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.AussB2, "AussB2")
        Me.AussB2.ForeColor = System.Drawing.Color.White
        Me.AussB2.Name = "AussB2"
        Me.ToolTip1.SetToolTip(Me.AussB2, resources.GetString("AussB2.ToolTip"))
        Me.AussB2.UseVisualStyleBackColor = False
        '
        'ButX2
        '
        Me.ButX2.BackColor = System.Drawing.Color.DimGray
        Me.ButX2.BackgroundImage = My.Resources.Resources.Lupe1
        resources.ApplyResources(Me.ButX2, "ButX2")
        Me.ButX2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButX2.FlatAppearance.BorderSize = 0
        Me.ButX2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButX2.ForeColor = System.Drawing.Color.Transparent
        Me.ButX2.Name = "ButX2"
        Me.ToolTip1.SetToolTip(Me.ButX2, resources.GetString("ButX2.ToolTip"))
        Me.ButX2.UseVisualStyleBackColor = False
        '
        'x22
        '
        resources.ApplyResources(Me.x22, "x22")
        Me.x22.BackColor = System.Drawing.Color.Gray
        Me.x22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.x22.MaximumSize = New System.Drawing.Size(40, 10)
        Me.x22.MinimumSize = New System.Drawing.Size(40, 10)
        Me.x22.Name = "x22"
        Me.ToolTip1.SetToolTip(Me.x22, resources.GetString("x22.ToolTip"))
        '
        'Peak1
        '
        resources.ApplyResources(Me.Peak1, "Peak1")
        Me.Peak1.BackColor = System.Drawing.Color.Black
        Me.Peak1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Peak1.MaximumSize = New System.Drawing.Size(10, 10)
        Me.Peak1.MinimumSize = New System.Drawing.Size(10, 10)
        Me.Peak1.Name = "Peak1"
        Me.ToolTip1.SetToolTip(Me.Peak1, resources.GetString("Peak1.ToolTip"))
        '
        'Peak2
        '
        resources.ApplyResources(Me.Peak2, "Peak2")
        Me.Peak2.BackColor = System.Drawing.Color.Black
        Me.Peak2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Peak2.MaximumSize = New System.Drawing.Size(10, 10)
        Me.Peak2.MinimumSize = New System.Drawing.Size(10, 10)
        Me.Peak2.Name = "Peak2"
        Me.ToolTip1.SetToolTip(Me.Peak2, resources.GetString("Peak2.ToolTip"))
        '
        'Peak3
        '
        resources.ApplyResources(Me.Peak3, "Peak3")
        Me.Peak3.BackColor = System.Drawing.Color.Black
        Me.Peak3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Peak3.MaximumSize = New System.Drawing.Size(10, 10)
        Me.Peak3.MinimumSize = New System.Drawing.Size(10, 10)
        Me.Peak3.Name = "Peak3"
        Me.ToolTip1.SetToolTip(Me.Peak3, resources.GetString("Peak3.ToolTip"))
        '
        'CNTdir
        '
        Me.CNTdir.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.CNTdir, "CNTdir")
        Me.CNTdir.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CNTdir.FlatAppearance.BorderSize = 0
        Me.CNTdir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.CNTdir.ForeColor = System.Drawing.Color.Transparent
        Me.CNTdir.Name = "CNTdir"
        Me.ToolTip1.SetToolTip(Me.CNTdir, resources.GetString("CNTdir.ToolTip"))
        Me.CNTdir.UseVisualStyleBackColor = False
        '
        'JustPlay
        '
        Me.JustPlay.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.JustPlay, "JustPlay")
        Me.JustPlay.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.JustPlay.FlatAppearance.BorderSize = 0
        Me.JustPlay.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.JustPlay.ForeColor = System.Drawing.Color.Transparent
        Me.JustPlay.Name = "JustPlay"
        Me.ToolTip1.SetToolTip(Me.JustPlay, resources.GetString("JustPlay.ToolTip"))
        Me.JustPlay.UseVisualStyleBackColor = False
        '
        'LedJustPlazt
        '
        resources.ApplyResources(Me.LedJustPlazt, "LedJustPlazt")
        Me.LedJustPlazt.BackColor = System.Drawing.Color.Gray
        Me.LedJustPlazt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedJustPlazt.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedJustPlazt.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedJustPlazt.Name = "LedJustPlazt"
        Me.ToolTip1.SetToolTip(Me.LedJustPlazt, resources.GetString("LedJustPlazt.ToolTip"))
        '
        'BrowseFolder
        '
        Me.BrowseFolder.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.BrowseFolder, "BrowseFolder")
        Me.BrowseFolder.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BrowseFolder.FlatAppearance.BorderSize = 0
        Me.BrowseFolder.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BrowseFolder.ForeColor = System.Drawing.Color.Transparent
        Me.BrowseFolder.Name = "BrowseFolder"
        Me.ToolTip1.SetToolTip(Me.BrowseFolder, resources.GetString("BrowseFolder.ToolTip"))
        Me.BrowseFolder.UseVisualStyleBackColor = False
        '
        'BrowseDir
        '
        Me.BrowseDir.BackColor = System.Drawing.Color.DimGray
        Me.BrowseDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.BrowseDir, "BrowseDir")
        Me.BrowseDir.ForeColor = System.Drawing.Color.White
        Me.BrowseDir.Name = "BrowseDir"
        Me.ToolTip1.SetToolTip(Me.BrowseDir, resources.GetString("BrowseDir.ToolTip"))
        '
        'iQMLink
        '
        Me.iQMLink.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.iQMLink, "iQMLink")
        Me.iQMLink.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.iQMLink.FlatAppearance.BorderSize = 0
        Me.iQMLink.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.iQMLink.ForeColor = System.Drawing.Color.Transparent
        Me.iQMLink.Name = "iQMLink"
        Me.ToolTip1.SetToolTip(Me.iQMLink, resources.GetString("iQMLink.ToolTip"))
        Me.iQMLink.UseVisualStyleBackColor = False
        '
        'iQMLinkLed
        '
        resources.ApplyResources(Me.iQMLinkLed, "iQMLinkLed")
        Me.iQMLinkLed.BackColor = System.Drawing.Color.Red
        Me.iQMLinkLed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iQMLinkLed.MaximumSize = New System.Drawing.Size(40, 10)
        Me.iQMLinkLed.MinimumSize = New System.Drawing.Size(40, 10)
        Me.iQMLinkLed.Name = "iQMLinkLed"
        Me.ToolTip1.SetToolTip(Me.iQMLinkLed, resources.GetString("iQMLinkLed.ToolTip"))
        '
        'iQMLIst
        '
        Me.iQMLIst.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.iQMLIst, "iQMLIst")
        Me.iQMLIst.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.iQMLIst.FlatAppearance.BorderSize = 0
        Me.iQMLIst.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.iQMLIst.ForeColor = System.Drawing.Color.Transparent
        Me.iQMLIst.Name = "iQMLIst"
        Me.ToolTip1.SetToolTip(Me.iQMLIst, resources.GetString("iQMLIst.ToolTip"))
        Me.iQMLIst.UseVisualStyleBackColor = False
        '
        'iQMablist
        '
        Me.iQMablist.BackColor = System.Drawing.Color.Black
        Me.iQMablist.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.iQMablist, "iQMablist")
        Me.iQMablist.ForeColor = System.Drawing.Color.OrangeRed
        Me.iQMablist.Name = "iQMablist"
        Me.iQMablist.ReadOnly = True
        Me.iQMablist.TabStop = False
        Me.ToolTip1.SetToolTip(Me.iQMablist, resources.GetString("iQMablist.ToolTip"))
        '
        'iQMlistLed
        '
        resources.ApplyResources(Me.iQMlistLed, "iQMlistLed")
        Me.iQMlistLed.BackColor = System.Drawing.Color.Gray
        Me.iQMlistLed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iQMlistLed.MaximumSize = New System.Drawing.Size(40, 10)
        Me.iQMlistLed.MinimumSize = New System.Drawing.Size(40, 10)
        Me.iQMlistLed.Name = "iQMlistLed"
        Me.ToolTip1.SetToolTip(Me.iQMlistLed, resources.GetString("iQMlistLed.ToolTip"))
        '
        'LabRC
        '
        Me.LabRC.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.LabRC, "LabRC")
        Me.LabRC.ForeColor = System.Drawing.Color.GreenYellow
        Me.LabRC.Name = "LabRC"
        Me.ToolTip1.SetToolTip(Me.LabRC, resources.GetString("LabRC.ToolTip"))
        '
        'RecPosition2
        '
        Me.RecPosition2.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RecPosition2, "RecPosition2")
        Me.RecPosition2.BarInnerColor = System.Drawing.Color.Yellow
        Me.RecPosition2.BarOuterColor = System.Drawing.Color.GreenYellow
        Me.RecPosition2.BarPenColor = System.Drawing.Color.Gold
        Me.RecPosition2.BorderRoundRectSize = New System.Drawing.Size(1, 1)
        Me.RecPosition2.ColorSchema = MB.Controls.ColorSlider.ColorSchemas.PerlGold
        Me.RecPosition2.ElapsedInnerColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.RecPosition2.ElapsedOuterColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.RecPosition2.ForeColor = System.Drawing.Color.Gray
        Me.RecPosition2.LargeChange = CType(5, UInteger)
        Me.RecPosition2.Maximum = 10
        Me.RecPosition2.Name = "RecPosition2"
        Me.RecPosition2.SmallChange = CType(1, UInteger)
        Me.RecPosition2.TabStop = False
        Me.RecPosition2.ThumbInnerColor = System.Drawing.Color.DimGray
        Me.RecPosition2.ThumbOuterColor = System.Drawing.Color.Gray
        Me.RecPosition2.ThumbPenColor = System.Drawing.Color.Black
        Me.RecPosition2.ThumbRoundRectSize = New System.Drawing.Size(1, 1)
        Me.RecPosition2.ThumbSize = 10
        Me.ToolTip1.SetToolTip(Me.RecPosition2, resources.GetString("RecPosition2.ToolTip"))
        Me.RecPosition2.Value = 0
        '
        'LabMaxDur2
        '
        Me.LabMaxDur2.BackColor = System.Drawing.Color.Black
        Me.LabMaxDur2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.LabMaxDur2, "LabMaxDur2")
        Me.LabMaxDur2.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabMaxDur2.Name = "LabMaxDur2"
        Me.LabMaxDur2.ReadOnly = True
        Me.LabMaxDur2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LabMaxDur2, resources.GetString("LabMaxDur2.ToolTip"))
        '
        'EditNote
        '
        Me.EditNote.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.EditNote, "EditNote")
        Me.EditNote.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.EditNote.FlatAppearance.BorderSize = 0
        Me.EditNote.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.EditNote.ForeColor = System.Drawing.Color.Transparent
        Me.EditNote.Name = "EditNote"
        Me.ToolTip1.SetToolTip(Me.EditNote, resources.GetString("EditNote.ToolTip"))
        Me.EditNote.UseVisualStyleBackColor = False
        '
        'Archiv
        '
        Me.Archiv.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Archiv, "Archiv")
        Me.Archiv.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Archiv.FlatAppearance.BorderSize = 0
        Me.Archiv.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Archiv.ForeColor = System.Drawing.Color.Transparent
        Me.Archiv.Name = "Archiv"
        Me.ToolTip1.SetToolTip(Me.Archiv, resources.GetString("Archiv.ToolTip"))
        Me.Archiv.UseVisualStyleBackColor = False
        '
        'LedArchiv
        '
        resources.ApplyResources(Me.LedArchiv, "LedArchiv")
        Me.LedArchiv.BackColor = System.Drawing.Color.Gray
        Me.LedArchiv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedArchiv.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedArchiv.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedArchiv.Name = "LedArchiv"
        Me.ToolTip1.SetToolTip(Me.LedArchiv, resources.GetString("LedArchiv.ToolTip"))
        '
        'RecLab
        '
        Me.RecLab.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.RecLab, "RecLab")
        Me.RecLab.ForeColor = System.Drawing.Color.White
        Me.RecLab.Name = "RecLab"
        Me.ToolTip1.SetToolTip(Me.RecLab, resources.GetString("RecLab.ToolTip"))
        '
        'iQMlab
        '
        Me.iQMlab.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.iQMlab, "iQMlab")
        Me.iQMlab.ForeColor = System.Drawing.Color.White
        Me.iQMlab.Name = "iQMlab"
        Me.ToolTip1.SetToolTip(Me.iQMlab, resources.GetString("iQMlab.ToolTip"))
        '
        'LabOriginal
        '
        Me.LabOriginal.BackColor = System.Drawing.Color.Gray
        Me.LabOriginal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabOriginal, "LabOriginal")
        Me.LabOriginal.ForeColor = System.Drawing.Color.White
        Me.LabOriginal.Name = "LabOriginal"
        Me.ToolTip1.SetToolTip(Me.LabOriginal, resources.GetString("LabOriginal.ToolTip"))
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Name = "Label21"
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        '
        'Labunknown
        '
        Me.Labunknown.BackColor = System.Drawing.Color.OrangeRed
        Me.Labunknown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Labunknown, "Labunknown")
        Me.Labunknown.ForeColor = System.Drawing.Color.White
        Me.Labunknown.Name = "Labunknown"
        Me.ToolTip1.SetToolTip(Me.Labunknown, resources.GetString("Labunknown.ToolTip"))
        '
        'LabMani
        '
        Me.LabMani.BackColor = System.Drawing.Color.Gray
        Me.LabMani.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabMani, "LabMani")
        Me.LabMani.ForeColor = System.Drawing.Color.White
        Me.LabMani.Name = "LabMani"
        Me.ToolTip1.SetToolTip(Me.LabMani, resources.GetString("LabMani.ToolTip"))
        '
        'NoteLabel1
        '
        Me.NoteLabel1.BackColor = System.Drawing.Color.DimGray
        Me.NoteLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.NoteLabel1, "NoteLabel1")
        Me.NoteLabel1.ForeColor = System.Drawing.Color.White
        Me.NoteLabel1.Name = "NoteLabel1"
        Me.ToolTip1.SetToolTip(Me.NoteLabel1, resources.GetString("NoteLabel1.ToolTip"))
        '
        'NoteText
        '
        Me.NoteText.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.NoteText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.NoteText, "NoteText")
        Me.NoteText.ForeColor = System.Drawing.Color.White
        Me.NoteText.Name = "NoteText"
        Me.ToolTip1.SetToolTip(Me.NoteText, resources.GetString("NoteText.ToolTip"))
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.NoteLabel, "NoteLabel")
        Me.NoteLabel.ForeColor = System.Drawing.Color.White
        Me.NoteLabel.Name = "NoteLabel"
        Me.ToolTip1.SetToolTip(Me.NoteLabel, resources.GetString("NoteLabel.ToolTip"))
        '
        'Volsumme2
        '
        resources.ApplyResources(Me.Volsumme2, "Volsumme2")
        Me.Volsumme2.BackColor = System.Drawing.Color.DimGray
        Me.Volsumme2.Maximum = 100
        Me.Volsumme2.Name = "Volsumme2"
        Me.Volsumme2.TickFrequency = 0
        Me.Volsumme2.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.Volsumme2, resources.GetString("Volsumme2.ToolTip"))
        Me.Volsumme2.Value = 100
        '
        'RightVolume2
        '
        resources.ApplyResources(Me.RightVolume2, "RightVolume2")
        Me.RightVolume2.BackColor = System.Drawing.Color.DimGray
        Me.RightVolume2.Maximum = 50
        Me.RightVolume2.Name = "RightVolume2"
        Me.RightVolume2.TickFrequency = 5
        Me.RightVolume2.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.RightVolume2, resources.GetString("RightVolume2.ToolTip"))
        Me.RightVolume2.Value = 50
        '
        'LeftVolume2
        '
        resources.ApplyResources(Me.LeftVolume2, "LeftVolume2")
        Me.LeftVolume2.BackColor = System.Drawing.Color.DimGray
        Me.LeftVolume2.Maximum = 50
        Me.LeftVolume2.Name = "LeftVolume2"
        Me.LeftVolume2.TickFrequency = 5
        Me.LeftVolume2.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.LeftVolume2, resources.GetString("LeftVolume2.ToolTip"))
        Me.LeftVolume2.Value = 50
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Name = "Label20"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Name = "Label25"
        Me.ToolTip1.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Name = "Label26"
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'SetMyVol
        '
        Me.SetMyVol.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.SetMyVol, "SetMyVol")
        Me.SetMyVol.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.SetMyVol.FlatAppearance.BorderSize = 0
        Me.SetMyVol.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.SetMyVol.ForeColor = System.Drawing.Color.Transparent
        Me.SetMyVol.Name = "SetMyVol"
        Me.ToolTip1.SetToolTip(Me.SetMyVol, resources.GetString("SetMyVol.ToolTip"))
        Me.SetMyVol.UseVisualStyleBackColor = False
        '
        'MyVol
        '
        Me.MyVol.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.MyVol, "MyVol")
        Me.MyVol.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MyVol.FlatAppearance.BorderSize = 0
        Me.MyVol.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MyVol.ForeColor = System.Drawing.Color.Transparent
        Me.MyVol.Name = "MyVol"
        Me.ToolTip1.SetToolTip(Me.MyVol, resources.GetString("MyVol.ToolTip"))
        Me.MyVol.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Name = "Label27"
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Name = "Label29"
        Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Name = "Label28"
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Name = "Label30"
        Me.ToolTip1.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Name = "Label31"
        Me.ToolTip1.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        Me.ToolTip1.SetToolTip(Me.Label33, resources.GetString("Label33.ToolTip"))
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        Me.ToolTip1.SetToolTip(Me.Label35, resources.GetString("Label35.ToolTip"))
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        Me.ToolTip1.SetToolTip(Me.Label37, resources.GetString("Label37.ToolTip"))
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Name = "Label38"
        Me.ToolTip1.SetToolTip(Me.Label38, resources.GetString("Label38.ToolTip"))
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Name = "Label39"
        Me.ToolTip1.SetToolTip(Me.Label39, resources.GetString("Label39.ToolTip"))
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        Me.ToolTip1.SetToolTip(Me.Label40, resources.GetString("Label40.ToolTip"))
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Name = "Label41"
        Me.ToolTip1.SetToolTip(Me.Label41, resources.GetString("Label41.ToolTip"))
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        Me.ToolTip1.SetToolTip(Me.Label42, resources.GetString("Label42.ToolTip"))
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        Me.ToolTip1.SetToolTip(Me.Label43, resources.GetString("Label43.ToolTip"))
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Name = "Label45"
        Me.ToolTip1.SetToolTip(Me.Label45, resources.GetString("Label45.ToolTip"))
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        Me.ToolTip1.SetToolTip(Me.Label47, resources.GetString("Label47.ToolTip"))
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        Me.ToolTip1.SetToolTip(Me.Label48, resources.GetString("Label48.ToolTip"))
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button3.ForeColor = System.Drawing.Color.Transparent
        Me.Button3.Name = "Button3"
        Me.ToolTip1.SetToolTip(Me.Button3, resources.GetString("Button3.ToolTip"))
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button5.ForeColor = System.Drawing.Color.Transparent
        Me.Button5.Name = "Button5"
        Me.ToolTip1.SetToolTip(Me.Button5, resources.GetString("Button5.ToolTip"))
        Me.Button5.UseVisualStyleBackColor = False
        '
        'innoVRLabel
        '
        Me.innoVRLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.innoVRLabel, "innoVRLabel")
        Me.innoVRLabel.ForeColor = System.Drawing.Color.White
        Me.innoVRLabel.Name = "innoVRLabel"
        Me.ToolTip1.SetToolTip(Me.innoVRLabel, resources.GetString("innoVRLabel.ToolTip"))
        '
        'PlayRC
        '
        Me.PlayRC.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PlayRC, "PlayRC")
        Me.PlayRC.ForeColor = System.Drawing.Color.GreenYellow
        Me.PlayRC.Name = "PlayRC"
        Me.ToolTip1.SetToolTip(Me.PlayRC, resources.GetString("PlayRC.ToolTip"))
        '
        'LedVideo
        '
        resources.ApplyResources(Me.LedVideo, "LedVideo")
        Me.LedVideo.BackColor = System.Drawing.Color.Gray
        Me.LedVideo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedVideo.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedVideo.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedVideo.Name = "LedVideo"
        Me.ToolTip1.SetToolTip(Me.LedVideo, resources.GetString("LedVideo.ToolTip"))
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, resources.GetString("PictureBox5.ToolTip"))
        '
        'S_Monat
        '
        Me.S_Monat.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        resources.ApplyResources(Me.S_Monat, "S_Monat")
        Me.S_Monat.ForeColor = System.Drawing.Color.White
        Me.S_Monat.FormattingEnabled = True
        Me.S_Monat.Name = "S_Monat"
        Me.ToolTip1.SetToolTip(Me.S_Monat, resources.GetString("S_Monat.ToolTip"))
        '
        'NoFiles
        '
        Me.NoFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        resources.ApplyResources(Me.NoFiles, "NoFiles")
        Me.NoFiles.ForeColor = System.Drawing.Color.White
        Me.NoFiles.Name = "NoFiles"
        Me.ToolTip1.SetToolTip(Me.NoFiles, resources.GetString("NoFiles.ToolTip"))
        '
        'ButDic
        '
        Me.ButDic.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.ButDic, "ButDic")
        Me.ButDic.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButDic.FlatAppearance.BorderSize = 0
        Me.ButDic.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButDic.ForeColor = System.Drawing.Color.Transparent
        Me.ButDic.Name = "ButDic"
        Me.ToolTip1.SetToolTip(Me.ButDic, resources.GetString("ButDic.ToolTip"))
        Me.ButDic.UseVisualStyleBackColor = False
        '
        'LedDic
        '
        resources.ApplyResources(Me.LedDic, "LedDic")
        Me.LedDic.BackColor = System.Drawing.Color.Gray
        Me.LedDic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedDic.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedDic.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedDic.Name = "LedDic"
        Me.ToolTip1.SetToolTip(Me.LedDic, resources.GetString("LedDic.ToolTip"))
        '
        'TransSW
        '
        resources.ApplyResources(Me.TransSW, "TransSW")
        Me.TransSW.BackColor = System.Drawing.Color.DimGray
        Me.TransSW.Maximum = 100
        Me.TransSW.Name = "TransSW"
        Me.TransSW.TickFrequency = 5
        Me.TransSW.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.TransSW, resources.GetString("TransSW.ToolTip"))
        Me.TransSW.Value = 100
        '
        'TransPictureBox
        '
        Me.TransPictureBox.BackColor = System.Drawing.Color.DimGray
        Me.TransPictureBox.BackgroundImage = My.Resources.Resources.StartStop
        resources.ApplyResources(Me.TransPictureBox, "TransPictureBox")
        Me.TransPictureBox.Name = "TransPictureBox"
        Me.TransPictureBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TransPictureBox, resources.GetString("TransPictureBox.ToolTip"))
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DimGray
        Me.Button1.BackgroundImage = My.Resources.Resources.StartStop
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button1.ForeColor = System.Drawing.Color.Transparent
        Me.Button1.Name = "Button1"
        Me.ToolTip1.SetToolTip(Me.Button1, resources.GetString("Button1.ToolTip"))
        Me.Button1.UseVisualStyleBackColor = False
        '
        'LedCon
        '
        resources.ApplyResources(Me.LedCon, "LedCon")
        Me.LedCon.BackColor = System.Drawing.Color.Gray
        Me.LedCon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedCon.MaximumSize = New System.Drawing.Size(40, 10)
        Me.LedCon.MinimumSize = New System.Drawing.Size(40, 10)
        Me.LedCon.Name = "LedCon"
        Me.ToolTip1.SetToolTip(Me.LedCon, resources.GetString("LedCon.ToolTip"))
        '
        'NoRoot
        '
        Me.NoRoot.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.NoRoot.BackgroundImage = My.Resources.Resources.Vorsicht02
        resources.ApplyResources(Me.NoRoot, "NoRoot")
        Me.NoRoot.Name = "NoRoot"
        Me.NoRoot.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NoRoot, resources.GetString("NoRoot.ToolTip"))
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.DimGray
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'GlimPlay
        '
        Me.GlimPlay.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        resources.ApplyResources(Me.GlimPlay, "GlimPlay")
        Me.GlimPlay.Name = "GlimPlay"
        Me.GlimPlay.TabStop = False
        '
        'GlimSearch
        '
        Me.GlimSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        resources.ApplyResources(Me.GlimSearch, "GlimSearch")
        Me.GlimSearch.Name = "GlimSearch"
        Me.GlimSearch.TabStop = False
        '
        'Arbeitsbuffer
        '
        Me.Arbeitsbuffer.FormattingEnabled = True
        resources.ApplyResources(Me.Arbeitsbuffer, "Arbeitsbuffer")
        Me.Arbeitsbuffer.Name = "Arbeitsbuffer"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DimGray
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Name = "Label24"
        '
        'iQMArbeitsbuffer
        '
        Me.iQMArbeitsbuffer.FormattingEnabled = True
        resources.ApplyResources(Me.iQMArbeitsbuffer, "iQMArbeitsbuffer")
        Me.iQMArbeitsbuffer.Name = "iQMArbeitsbuffer"
        '
        'JobBuffer
        '
        Me.JobBuffer.FormattingEnabled = True
        resources.ApplyResources(Me.JobBuffer, "JobBuffer")
        Me.JobBuffer.Name = "JobBuffer"
        '
        'LabRecorder
        '
        Me.LabRecorder.BackColor = System.Drawing.Color.DimGray
        Me.LabRecorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LabRecorder, "LabRecorder")
        Me.LabRecorder.ForeColor = System.Drawing.Color.White
        Me.LabRecorder.Name = "LabRecorder"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DimGray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.DimGray
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'PLTimer
        '
        Me.PLTimer.Enabled = True
        Me.PLTimer.Interval = 1000
        '
        'RescUeTimer
        '
        Me.RescUeTimer.Interval = 5200
        '
        'picWave
        '
        Me.picWave.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.picWave, "picWave")
        Me.picWave.Name = "picWave"
        Me.picWave.TabStop = False
        '
        'TransProgressBAR
        '
        Me.TransProgressBAR.BackColor = System.Drawing.Color.Red
        Me.TransProgressBAR.ForeColor = System.Drawing.Color.GreenYellow
        resources.ApplyResources(Me.TransProgressBAR, "TransProgressBAR")
        Me.TransProgressBAR.Name = "TransProgressBAR"
        Me.ToolTip1.SetToolTip(Me.TransProgressBAR, resources.GetString("TransProgressBAR.ToolTip"))
        Me.TransProgressBAR.Value = 100
        '
        'VerticalProgressBAR2
        '
        Me.VerticalProgressBAR2.BackColor = System.Drawing.Color.Black
        Me.VerticalProgressBAR2.ForeColor = System.Drawing.Color.GreenYellow
        resources.ApplyResources(Me.VerticalProgressBAR2, "VerticalProgressBAR2")
        Me.VerticalProgressBAR2.Name = "VerticalProgressBAR2"
        Me.ToolTip1.SetToolTip(Me.VerticalProgressBAR2, resources.GetString("VerticalProgressBAR2.ToolTip"))
        Me.VerticalProgressBAR2.Value = 1
        '
        'VerticalProgressBAR3
        '
        Me.VerticalProgressBAR3.BackColor = System.Drawing.Color.Black
        Me.VerticalProgressBAR3.ForeColor = System.Drawing.Color.GreenYellow
        resources.ApplyResources(Me.VerticalProgressBAR3, "VerticalProgressBAR3")
        Me.VerticalProgressBAR3.Name = "VerticalProgressBAR3"
        Me.ToolTip1.SetToolTip(Me.VerticalProgressBAR3, resources.GetString("VerticalProgressBAR3.ToolTip"))
        Me.VerticalProgressBAR3.Value = 1
        '
        'VerticalProgressBAR1
        '
        Me.VerticalProgressBAR1.BackColor = System.Drawing.Color.Black
        Me.VerticalProgressBAR1.ForeColor = System.Drawing.Color.GreenYellow
        resources.ApplyResources(Me.VerticalProgressBAR1, "VerticalProgressBAR1")
        Me.VerticalProgressBAR1.Name = "VerticalProgressBAR1"
        Me.ToolTip1.SetToolTip(Me.VerticalProgressBAR1, resources.GetString("VerticalProgressBAR1.ToolTip"))
        Me.VerticalProgressBAR1.Value = 1
        '
        'OverFlowBar
        '
        Me.OverFlowBar.BackColor = System.Drawing.Color.Red
        Me.OverFlowBar.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.OverFlowBar, "OverFlowBar")
        Me.OverFlowBar.Name = "OverFlowBar"
        Me.ToolTip1.SetToolTip(Me.OverFlowBar, resources.GetString("OverFlowBar.ToolTip"))
        Me.OverFlowBar.Value = 100
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Controls.Add(Me.NoRoot)
        Me.Controls.Add(Me.LedMyV)
        Me.Controls.Add(Me.LedCon)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TransPictureBox)
        Me.Controls.Add(Me.TransProgressBAR)
        Me.Controls.Add(Me.TransSW)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.VerticalProgressBAR2)
        Me.Controls.Add(Me.VerticalProgressBAR3)
        Me.Controls.Add(Me.LedDic)
        Me.Controls.Add(Me.ButDic)
        Me.Controls.Add(Me.x22)
        Me.Controls.Add(Me.NoFiles)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabCalled)
        Me.Controls.Add(Me.LabCaller)
        Me.Controls.Add(Me.LabMaxDur2)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.RecPosition2)
        Me.Controls.Add(Me.picWave)
        Me.Controls.Add(Me.S_Monat)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.MediaPlayer1)
        Me.Controls.Add(Me.LedVideo)
        Me.Controls.Add(Me.SymPlay)
        Me.Controls.Add(Me.PlayRC)
        Me.Controls.Add(Me.innoVRLabel)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ButX2)
        Me.Controls.Add(Me.ButMute)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.MyVol)
        Me.Controls.Add(Me.VerticalProgressBAR1)
        Me.Controls.Add(Me.SetMyVol)
        Me.Controls.Add(Me.OverFlowBar)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LeftVolume2)
        Me.Controls.Add(Me.RightVolume2)
        Me.Controls.Add(Me.Volsumme2)
        Me.Controls.Add(Me.ChinRec)
        Me.Controls.Add(Me.iQMablist)
        Me.Controls.Add(Me.AussLed)
        Me.Controls.Add(Me.AussB)
        Me.Controls.Add(Me.AussA)
        Me.Controls.Add(Me.VolVal)
        Me.Controls.Add(Me.RightVal)
        Me.Controls.Add(Me.PlistCnt)
        Me.Controls.Add(Me.RecCNT)
        Me.Controls.Add(Me.leftVal)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.NoteText)
        Me.Controls.Add(Me.innoLogo)
        Me.Controls.Add(Me.LabMani)
        Me.Controls.Add(Me.Labunknown)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.LabOriginal)
        Me.Controls.Add(Me.iQMlab)
        Me.Controls.Add(Me.RecLab)
        Me.Controls.Add(Me.Peak3)
        Me.Controls.Add(Me.Peak2)
        Me.Controls.Add(Me.LedArchiv)
        Me.Controls.Add(Me.Archiv)
        Me.Controls.Add(Me.EditNote)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.LabRC)
        Me.Controls.Add(Me.JobBuffer)
        Me.Controls.Add(Me.Looping)
        Me.Controls.Add(Me.BeepButt)
        Me.Controls.Add(Me.iQMArbeitsbuffer)
        Me.Controls.Add(Me.iQMlistLed)
        Me.Controls.Add(Me.iQMLIst)
        Me.Controls.Add(Me.iQMLinkLed)
        Me.Controls.Add(Me.iQMLink)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.BrowseDir)
        Me.Controls.Add(Me.BrowseFolder)
        Me.Controls.Add(Me.LedJustPlazt)
        Me.Controls.Add(Me.JustPlay)
        Me.Controls.Add(Me.REClink)
        Me.Controls.Add(Me.RecRST)
        Me.Controls.Add(Me.RECtry)
        Me.Controls.Add(Me.RECstatus)
        Me.Controls.Add(Me.CNTdir)
        Me.Controls.Add(Me.LedLoop)
        Me.Controls.Add(Me.LedBeep)
        Me.Controls.Add(Me.Peak1)
        Me.Controls.Add(Me.AussB2)
        Me.Controls.Add(Me.AussB1)
        Me.Controls.Add(Me.AussLoop)
        Me.Controls.Add(Me.AussPin)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.SymEE)
        Me.Controls.Add(Me.SymFF)
        Me.Controls.Add(Me.SymRW)
        Me.Controls.Add(Me.SymStop)
        Me.Controls.Add(Me.SymPause)
        Me.Controls.Add(Me.FDim)
        Me.Controls.Add(Me.Arbeitsbuffer)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ExitBut)
        Me.Controls.Add(Me.MinButt)
        Me.Controls.Add(Me.LedEject)
        Me.Controls.Add(Me.LedPlay)
        Me.Controls.Add(Me.LedStop)
        Me.Controls.Add(Me.LedIoOut)
        Me.Controls.Add(Me.LedIoIn)
        Me.Controls.Add(Me.LedIoIo)
        Me.Controls.Add(Me.LedPause)
        Me.Controls.Add(Me.LedShow)
        Me.Controls.Add(Me.ShowDir)
        Me.Controls.Add(Me.IOio)
        Me.Controls.Add(Me.IOin)
        Me.Controls.Add(Me.IOout)
        Me.Controls.Add(Me.SOS_Play)
        Me.Controls.Add(Me.MLmall)
        Me.Controls.Add(Me.MLdel)
        Me.Controls.Add(Me.MLcopy)
        Me.Controls.Add(Me.MLauss)
        Me.Controls.Add(Me.AbisZ)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.InstantPlay)
        Me.Controls.Add(Me.PictureBoxTag)
        Me.Controls.Add(Me.TagFilter)
        Me.Controls.Add(Me.Period)
        Me.Controls.Add(Me.PictureBoxMonat)
        Me.Controls.Add(Me.BTNPB)
        Me.Controls.Add(Me.BFilter)
        Me.Controls.Add(Me.ATNPB)
        Me.Controls.Add(Me.AFilter)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.SysStatus)
        Me.Controls.Add(Me.PrevRecord)
        Me.Controls.Add(Me.PInning)
        Me.Controls.Add(Me.NextRecord)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabID)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.LabTTA)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.CreationT)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GoKonfig)
        Me.Controls.Add(Me.OrgUrl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PWTB)
        Me.Controls.Add(Me.PLabel1)
        Me.Controls.Add(Me.LabEintr)
        Me.Controls.Add(Me.LabProc)
        Me.Controls.Add(Me.LabMark)
        Me.Controls.Add(Me.Fusszeile)
        Me.Controls.Add(Me.EE)
        Me.Controls.Add(Me.MyHelp)
        Me.Controls.Add(Me.MainLog)
        Me.Controls.Add(Me.RHeader)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.ButStop)
        Me.Controls.Add(Me.Pause)
        Me.Controls.Add(Me.ButPlay)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ButFF)
        Me.Controls.Add(Me.ButREV)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GlimSearch)
        Me.Controls.Add(Me.GlimPlay)
        Me.Controls.Add(Me.LabRecorder)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NoteLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        CType(Me.MediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.innoLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATNPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTNPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMonat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymRW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymEE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Volsumme2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightVolume2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftVolume2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransSW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GlimPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GlimSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
