Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("OEM Settings", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("First Boot", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Personal", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Communication", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("System", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Autorun (Customizations)")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Calibration")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Owner Info")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Today & Appearance")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Sounds & Notifications")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Map Buttons")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Bluetooth & Beam")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Phone & Data")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Messaging")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Internet & PIE")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Power")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("OEM Info")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Files & Shortcuts")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Additional Registry Entries")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("POP3/IMAP4")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Mail2Web/Exchange")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Provxml")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Messaging: New E-mail", "Notify"}, -1)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Messaging: New MMS", "Notify"}, -1)
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Messaging: New Text", "Notify"}, -1)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Messaging: Message Sent", "Notify"}, -1)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Messaging: Message Downloaded", "Notify"}, -1)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Phone: Incoming Call", "Ring-Standard .wma"}, -1)
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Phone: Missed Call", "Default.wav"}, -1)
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Phone: Voice mail", "Alarm4.wma"}, -1)
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Networking: Wireless Network Detected", "Network"}, -1)
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Networking: Connection Established", "Infbeg"}, -1)
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Networking: Connection Disconnected", "Infend"}, -1)
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Reminders", "notify.wma"}, -1)
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Date")
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Inbox")
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Messaging")
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Device Lock")
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Wireless")
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Calendar")
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Tasks")
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Owner Info")
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Start", "<Start Menu>"}, -1)
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"OK", "<OK/Close>"}, -1)
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Camera", "Camera"}, -1)
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"IE", "PIE"}, -1)
        Dim ListViewItem42 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"IE (Hold)", "CommManager"}, -1)
        Dim ListViewItem43 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Record", "Voice Command"}, -1)
        Dim ListViewItem44 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Record (Hold)", "Record"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.createOEM = New System.Windows.Forms.ToolStripSplitButton()
        Me.TextOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveSettingsAsDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysSaveSettingsOnExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutOEMizerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.infoLabel = New System.Windows.Forms.ToolStripLabel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.navPanel = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.phoneNdataPanel = New System.Windows.Forms.Panel()
        Me.setDataTimer = New System.Windows.Forms.CheckBox()
        Me.setDisableConnectionBubble = New System.Windows.Forms.CheckBox()
        Me.setDataProvider = New System.Windows.Forms.ComboBox()
        Me.setDisableData = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.setAutoAnswerRings = New System.Windows.Forms.ComboBox()
        Me.setAutoAnswer = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.filesPanel = New System.Windows.Forms.Panel()
        Me.securityAppInstall = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.sCutLabel = New System.Windows.Forms.Label()
        Me.sCutLink = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.newFile = New System.Windows.Forms.Button()
        Me.newShortcut = New System.Windows.Forms.Button()
        Me.deleteFile = New System.Windows.Forms.Button()
        Me.fileDestination = New System.Windows.Forms.TextBox()
        Me.filenamebox = New System.Windows.Forms.TextBox()
        Me.editFile = New System.Windows.Forms.Button()
        Me.filesList = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.messagePanel = New System.Windows.Forms.Panel()
        Me.setSMSTrash = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.setSMSDeliveryNotify = New System.Windows.Forms.CheckBox()
        Me.setSMSSaveSent = New System.Windows.Forms.CheckBox()
        Me.setSMSIndentBody = New System.Windows.Forms.CheckBox()
        Me.setSMSIncludeOriginal = New System.Windows.Forms.CheckBox()
        Me.setSMSShowDateTime = New System.Windows.Forms.CheckBox()
        Me.setSMSUseCallback = New System.Windows.Forms.CheckBox()
        Me.provxmlPanel = New System.Windows.Forms.Panel()
        Me.provWM5 = New System.Windows.Forms.LinkLabel()
        Me.provWM6 = New System.Windows.Forms.LinkLabel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.provBox = New System.Windows.Forms.TextBox()
        Me.SoundNnotifyPanel = New System.Windows.Forms.Panel()
        Me.setIndividualSounds = New System.Windows.Forms.CheckBox()
        Me.saveSound = New System.Windows.Forms.Button()
        Me.eventLabel = New System.Windows.Forms.Label()
        Me.soundList = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label97 = New System.Windows.Forms.Label()
        Me.setSound = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.setSoundTaps = New System.Windows.Forms.ComboBox()
        Me.setSoundHardbuttons = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.setSoundAlarms = New System.Windows.Forms.CheckBox()
        Me.setSoundPrograms = New System.Windows.Forms.CheckBox()
        Me.setSoundEvents = New System.Windows.Forms.CheckBox()
        Me.exchangePanel = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.exMailBodyTruncation = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.exMailAttachments = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.exBodyTruncation = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.exPeakFrequency = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.exchangeContacts = New System.Windows.Forms.CheckBox()
        Me.exchangeCalendar = New System.Windows.Forms.CheckBox()
        Me.exchangeMail = New System.Windows.Forms.CheckBox()
        Me.exchangeSSL = New System.Windows.Forms.CheckBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.exchangeDomain = New System.Windows.Forms.TextBox()
        Me.exchangeRemove = New System.Windows.Forms.Button()
        Me.exchangeSave = New System.Windows.Forms.Button()
        Me.newExchange = New System.Windows.Forms.Button()
        Me.exchangeList = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label79 = New System.Windows.Forms.Label()
        Me.exchangePass = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.exchangeUser = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.exchangeServer = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Pop3Panel = New System.Windows.Forms.Panel()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.popFullName = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.popAttachments = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.popRetrieve = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.popAltSMTP = New System.Windows.Forms.CheckBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.popSMTPAltDomain = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.popSMTPAltPassword = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.popSMTPAltUsername = New System.Windows.Forms.TextBox()
        Me.popSSL = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.popDomain = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.popCheckEvery = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.popRemove = New System.Windows.Forms.Button()
        Me.popSave = New System.Windows.Forms.Button()
        Me.popNew = New System.Windows.Forms.Button()
        Me.popList = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.popAuthRequired = New System.Windows.Forms.CheckBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.popReplyTo = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.popPW = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.popUsername = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.popOutServer = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.popInServer = New System.Windows.Forms.TextBox()
        Me.popServiceType = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PopName = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TodayPanel = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.tdyItems = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tdots = New System.Windows.Forms.Label()
        Me.setTapDots = New System.Windows.Forms.PictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.setTBClock = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.setStartGPS = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.setTodayTheme = New System.Windows.Forms.TextBox()
        Me.setTdySingleDate = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.setHideComm = New System.Windows.Forms.CheckBox()
        Me.setHideRotate = New System.Windows.Forms.CheckBox()
        Me.setHidePower = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tdyDown = New System.Windows.Forms.Button()
        Me.tdyUp = New System.Windows.Forms.Button()
        Me.oemInfoPanel = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.projectWebsite = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.projectAppVersion = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.projectVersion = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.projectDate = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.projectAuthor = New System.Windows.Forms.TextBox()
        Me.useFFF = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.projectGroup = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.projectTip = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.oemstatus = New System.Windows.Forms.TextBox()
        Me.projectEnabled = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.guidButton = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.projectName = New System.Windows.Forms.TextBox()
        Me.projectFolder = New System.Windows.Forms.TextBox()
        Me.guidBox = New System.Windows.Forms.TextBox()
        Me.CalibrationPanel = New System.Windows.Forms.Panel()
        Me.syncTime = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.setSkipAutorun = New System.Windows.Forms.CheckBox()
        Me.setTZone = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.setPreCalStylus = New System.Windows.Forms.CheckBox()
        Me.setSkipWelcome = New System.Windows.Forms.CheckBox()
        Me.OwnerInfoPanel = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ownercompany = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.debugLabel = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OwnerAddress = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ownerDeviceID = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.OwnerEmail = New System.Windows.Forms.TextBox()
        Me.ownerPhone = New System.Windows.Forms.TextBox()
        Me.ownerName = New System.Windows.Forms.TextBox()
        Me.powerPanel = New System.Windows.Forms.Panel()
        Me.setACBright = New System.Windows.Forms.TrackBar()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.setBatteryBright = New System.Windows.Forms.TrackBar()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.backlabel = New System.Windows.Forms.Label()
        Me.setACScreenOut = New System.Windows.Forms.ComboBox()
        Me.setBatteryScreenOut = New System.Windows.Forms.ComboBox()
        Me.setACPowerOut = New System.Windows.Forms.ComboBox()
        Me.setBatteryPowerOut = New System.Windows.Forms.ComboBox()
        Me.internetNpiePanel = New System.Windows.Forms.Panel()
        Me.pieWarning = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pieHistory = New System.Windows.Forms.TextBox()
        Me.pieCookies = New System.Windows.Forms.TextBox()
        Me.pieCache = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.setPIECookies = New System.Windows.Forms.CheckBox()
        Me.setPIERequests = New System.Windows.Forms.ComboBox()
        Me.setPIEConnections = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.setHistoryDays = New System.Windows.Forms.ComboBox()
        Me.setIEWarn = New System.Windows.Forms.CheckBox()
        Me.setIEWarnSecure = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.setPiePage = New System.Windows.Forms.TextBox()
        Me.buttonPanel = New System.Windows.Forms.Panel()
        Me.lkey = New System.Windows.Forms.CheckBox()
        Me.rkey = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.setSKRightFunction = New System.Windows.Forms.TextBox()
        Me.setSKLeftFunction = New System.Windows.Forms.TextBox()
        Me.setSKRightName = New System.Windows.Forms.TextBox()
        Me.setSKLeftName = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.assignButton = New System.Windows.Forms.Button()
        Me.assignText = New System.Windows.Forms.TextBox()
        Me.buttonList = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.regPanel = New System.Windows.Forms.Panel()
        Me.label100 = New System.Windows.Forms.Label()
        Me.regBox = New System.Windows.Forms.TextBox()
        Me.BTnBeamPanel = New System.Windows.Forms.Panel()
        Me.setBTJointStereo = New System.Windows.Forms.CheckBox()
        Me.setBTVisible = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.setAcceptBeams = New System.Windows.Forms.CheckBox()
        Me.setBTbitPool = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.setBTHardReset = New System.Windows.Forms.CheckBox()
        Me.AutoPanel = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.setAutoRunCfg = New System.Windows.Forms.TextBox()
        Me.setAutoRunExe = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ConfigTxt = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.phoneNdataPanel.SuspendLayout()
        Me.filesPanel.SuspendLayout()
        Me.messagePanel.SuspendLayout()
        Me.provxmlPanel.SuspendLayout()
        Me.SoundNnotifyPanel.SuspendLayout()
        Me.exchangePanel.SuspendLayout()
        Me.Pop3Panel.SuspendLayout()
        Me.TodayPanel.SuspendLayout()
        CType(Me.setTapDots, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.oemInfoPanel.SuspendLayout()
        Me.CalibrationPanel.SuspendLayout()
        Me.OwnerInfoPanel.SuspendLayout()
        Me.powerPanel.SuspendLayout()
        CType(Me.setACBright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.setBatteryBright, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.internetNpiePanel.SuspendLayout()
        Me.buttonPanel.SuspendLayout()
        Me.regPanel.SuspendLayout()
        Me.BTnBeamPanel.SuspendLayout()
        Me.AutoPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = System.Drawing.Color.Gray
        Me.ColorDialog1.SolidColorOnly = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(701, 581)
        Me.SplitContainer1.SplitterDistance = 28
        Me.SplitContainer1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.createOEM, Me.ToolStripSeparator3, Me.infoLabel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(701, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'createOEM
        '
        Me.createOEM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextOnlyToolStripMenuItem, Me.ToolStripMenuItem1, Me.SaveSettingsAsDefaultToolStripMenuItem, Me.AlwaysSaveSettingsOnExitToolStripMenuItem, Me.ToolStripMenuItem2, Me.HelpToolStripMenuItem, Me.AboutOEMizerToolStripMenuItem})
        Me.createOEM.Image = CType(resources.GetObject("createOEM.Image"), System.Drawing.Image)
        Me.createOEM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.createOEM.Name = "createOEM"
        Me.createOEM.Size = New System.Drawing.Size(102, 22)
        Me.createOEM.Text = "Create OEM"
        Me.createOEM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.createOEM.ToolTipText = "Click to create OEM after you've" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "chosen your options."
        '
        'TextOnlyToolStripMenuItem
        '
        Me.TextOnlyToolStripMenuItem.Image = CType(resources.GetObject("TextOnlyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TextOnlyToolStripMenuItem.Name = "TextOnlyToolStripMenuItem"
        Me.TextOnlyToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.TextOnlyToolStripMenuItem.Text = "Text Only"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'SaveSettingsAsDefaultToolStripMenuItem
        '
        Me.SaveSettingsAsDefaultToolStripMenuItem.Name = "SaveSettingsAsDefaultToolStripMenuItem"
        Me.SaveSettingsAsDefaultToolStripMenuItem.ShowShortcutKeys = False
        Me.SaveSettingsAsDefaultToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SaveSettingsAsDefaultToolStripMenuItem.Text = "Save Settings As Default"
        '
        'AlwaysSaveSettingsOnExitToolStripMenuItem
        '
        Me.AlwaysSaveSettingsOnExitToolStripMenuItem.Name = "AlwaysSaveSettingsOnExitToolStripMenuItem"
        Me.AlwaysSaveSettingsOnExitToolStripMenuItem.ShowShortcutKeys = False
        Me.AlwaysSaveSettingsOnExitToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AlwaysSaveSettingsOnExitToolStripMenuItem.Text = "Always Save Settings On Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(213, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutOEMizerToolStripMenuItem
        '
        Me.AboutOEMizerToolStripMenuItem.Name = "AboutOEMizerToolStripMenuItem"
        Me.AboutOEMizerToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AboutOEMizerToolStripMenuItem.Text = "About OEMizer"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'infoLabel
        '
        Me.infoLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.infoLabel.Name = "infoLabel"
        Me.infoLabel.Size = New System.Drawing.Size(0, 22)
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.navPanel)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScrollMargin = New System.Drawing.Size(35, 20)
        Me.SplitContainer2.Panel2.Controls.Add(Me.phoneNdataPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.filesPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.messagePanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.provxmlPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SoundNnotifyPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.exchangePanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Pop3Panel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TodayPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.oemInfoPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CalibrationPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.OwnerInfoPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.powerPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.internetNpiePanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.buttonPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.regPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BTnBeamPanel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AutoPanel)
        Me.SplitContainer2.Size = New System.Drawing.Size(701, 549)
        Me.SplitContainer2.SplitterDistance = 176
        Me.SplitContainer2.TabIndex = 1
        '
        'navPanel
        '
        Me.navPanel.CheckBoxes = True
        Me.navPanel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.navPanel.Dock = System.Windows.Forms.DockStyle.Fill
        ListViewGroup1.Header = "OEM Settings"
        ListViewGroup1.Name = "OEM Settings"
        ListViewGroup2.Header = "First Boot"
        ListViewGroup2.Name = "First Boot"
        ListViewGroup3.Header = "Personal"
        ListViewGroup3.Name = "Personal"
        ListViewGroup4.Header = "Communication"
        ListViewGroup4.Name = "Communication"
        ListViewGroup5.Header = "System"
        ListViewGroup5.Name = "System"
        Me.navPanel.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3, ListViewGroup4, ListViewGroup5})
        Me.navPanel.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.Group = ListViewGroup2
        ListViewItem1.StateImageIndex = 0
        ListViewItem1.Tag = "AutoPanel"
        ListViewItem2.Group = ListViewGroup2
        ListViewItem2.StateImageIndex = 0
        ListViewItem2.Tag = "CalibrationPanel"
        ListViewItem3.Group = ListViewGroup3
        ListViewItem3.StateImageIndex = 0
        ListViewItem3.Tag = "OwnerInfoPanel"
        ListViewItem4.Group = ListViewGroup3
        ListViewItem4.StateImageIndex = 0
        ListViewItem4.Tag = "TodayPanel"
        ListViewItem5.Group = ListViewGroup3
        ListViewItem5.StateImageIndex = 0
        ListViewItem5.Tag = "SoundNnotifyPanel"
        ListViewItem6.Group = ListViewGroup3
        ListViewItem6.StateImageIndex = 0
        ListViewItem6.Tag = "buttonPanel"
        ListViewItem7.Group = ListViewGroup4
        ListViewItem7.StateImageIndex = 0
        ListViewItem7.Tag = "BTnBeamPanel"
        ListViewItem8.Group = ListViewGroup4
        ListViewItem8.StateImageIndex = 0
        ListViewItem8.Tag = "phoneNdataPanel"
        ListViewItem9.Group = ListViewGroup4
        ListViewItem9.StateImageIndex = 0
        ListViewItem9.Tag = "messagePanel"
        ListViewItem10.Group = ListViewGroup4
        ListViewItem10.StateImageIndex = 0
        ListViewItem10.Tag = "internetNpiePanel"
        ListViewItem11.Group = ListViewGroup5
        ListViewItem11.StateImageIndex = 0
        ListViewItem11.Tag = "powerPanel"
        ListViewItem12.Checked = True
        ListViewItem12.Group = ListViewGroup1
        ListViewItem12.StateImageIndex = 1
        ListViewItem12.Tag = "oemInfoPanel"
        ListViewItem13.Group = ListViewGroup1
        ListViewItem13.StateImageIndex = 0
        ListViewItem13.Tag = "filesPanel"
        ListViewItem14.Group = ListViewGroup1
        ListViewItem14.StateImageIndex = 0
        ListViewItem14.Tag = "regPanel"
        ListViewItem15.Group = ListViewGroup4
        ListViewItem15.StateImageIndex = 0
        ListViewItem15.Tag = "Pop3Panel"
        ListViewItem16.Group = ListViewGroup4
        ListViewItem16.StateImageIndex = 0
        ListViewItem16.Tag = "exchangePanel"
        ListViewItem17.Group = ListViewGroup1
        ListViewItem17.StateImageIndex = 0
        ListViewItem17.Tag = "provxmlPanel"
        Me.navPanel.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17})
        Me.navPanel.Location = New System.Drawing.Point(0, 0)
        Me.navPanel.MultiSelect = False
        Me.navPanel.Name = "navPanel"
        Me.navPanel.Size = New System.Drawing.Size(176, 549)
        Me.navPanel.TabIndex = 0
        Me.navPanel.UseCompatibleStateImageBehavior = False
        Me.navPanel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Setting"
        Me.ColumnHeader1.Width = 228
        '
        'phoneNdataPanel
        '
        Me.phoneNdataPanel.AutoScroll = True
        Me.phoneNdataPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.phoneNdataPanel.Controls.Add(Me.setDataTimer)
        Me.phoneNdataPanel.Controls.Add(Me.setDisableConnectionBubble)
        Me.phoneNdataPanel.Controls.Add(Me.setDataProvider)
        Me.phoneNdataPanel.Controls.Add(Me.setDisableData)
        Me.phoneNdataPanel.Controls.Add(Me.Label29)
        Me.phoneNdataPanel.Controls.Add(Me.setAutoAnswerRings)
        Me.phoneNdataPanel.Controls.Add(Me.setAutoAnswer)
        Me.phoneNdataPanel.Controls.Add(Me.Label28)
        Me.phoneNdataPanel.Controls.Add(Me.Label27)
        Me.phoneNdataPanel.Enabled = False
        Me.phoneNdataPanel.Location = New System.Drawing.Point(138, 231)
        Me.phoneNdataPanel.Name = "phoneNdataPanel"
        Me.phoneNdataPanel.Size = New System.Drawing.Size(97, 82)
        Me.phoneNdataPanel.TabIndex = 8
        Me.phoneNdataPanel.Tag = "Phone"
        '
        'setDataTimer
        '
        Me.setDataTimer.AutoSize = True
        Me.setDataTimer.Location = New System.Drawing.Point(56, 259)
        Me.setDataTimer.Name = "setDataTimer"
        Me.setDataTimer.Size = New System.Drawing.Size(282, 17)
        Me.setDataTimer.TabIndex = 8
        Me.setDataTimer.Text = "Show Disconnect Button and Timer In Connection List"
        Me.setDataTimer.UseVisualStyleBackColor = True
        '
        'setDisableConnectionBubble
        '
        Me.setDisableConnectionBubble.AutoSize = True
        Me.setDisableConnectionBubble.Location = New System.Drawing.Point(56, 240)
        Me.setDisableConnectionBubble.Name = "setDisableConnectionBubble"
        Me.setDisableConnectionBubble.Size = New System.Drawing.Size(154, 17)
        Me.setDisableConnectionBubble.TabIndex = 7
        Me.setDisableConnectionBubble.Text = "Disable Connection Bubble"
        Me.setDisableConnectionBubble.UseVisualStyleBackColor = True
        '
        'setDataProvider
        '
        Me.setDataProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setDataProvider.Enabled = False
        Me.setDataProvider.FormattingEnabled = True
        Me.setDataProvider.Items.AddRange(New Object() {"Aliant", "Alltel", "Alltel (WM5)", "Bell Mobility", "Cellular South", "Cricket", "Midwest Wireless", "Movistar", "Qwest", "Reliance India", "Reliance India (WM5)", "SaskTel", "Sprint", "Sprint (WM5)", "Telecom New Zealand", "Telus", "Verizon Wireless", "Verizon Wireless (WM5)", "Vivo Brazil"})
        Me.setDataProvider.Location = New System.Drawing.Point(145, 215)
        Me.setDataProvider.Name = "setDataProvider"
        Me.setDataProvider.Size = New System.Drawing.Size(144, 21)
        Me.setDataProvider.TabIndex = 6
        '
        'setDisableData
        '
        Me.setDisableData.AutoSize = True
        Me.setDisableData.Location = New System.Drawing.Point(56, 217)
        Me.setDisableData.Name = "setDisableData"
        Me.setDisableData.Size = New System.Drawing.Size(87, 17)
        Me.setDisableData.TabIndex = 5
        Me.setDisableData.Tag = "This disables your data connection which must be re-enabled in the registry or ""N" & _
            "oData"" program."
        Me.setDisableData.Text = "Disable Data"
        Me.setDisableData.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(60, 113)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(37, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Rings:"
        '
        'setAutoAnswerRings
        '
        Me.setAutoAnswerRings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setAutoAnswerRings.Enabled = False
        Me.setAutoAnswerRings.FormattingEnabled = True
        Me.setAutoAnswerRings.Items.AddRange(New Object() {"1", "2", "3"})
        Me.setAutoAnswerRings.Location = New System.Drawing.Point(98, 110)
        Me.setAutoAnswerRings.Name = "setAutoAnswerRings"
        Me.setAutoAnswerRings.Size = New System.Drawing.Size(53, 21)
        Me.setAutoAnswerRings.TabIndex = 3
        '
        'setAutoAnswer
        '
        Me.setAutoAnswer.AutoSize = True
        Me.setAutoAnswer.Location = New System.Drawing.Point(45, 93)
        Me.setAutoAnswer.Name = "setAutoAnswer"
        Me.setAutoAnswer.Size = New System.Drawing.Size(86, 17)
        Me.setAutoAnswer.TabIndex = 2
        Me.setAutoAnswer.Text = "Auto Answer"
        Me.setAutoAnswer.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(25, 197)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Data:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 76)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Phone:"
        '
        'filesPanel
        '
        Me.filesPanel.AutoScroll = True
        Me.filesPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.filesPanel.Controls.Add(Me.securityAppInstall)
        Me.filesPanel.Controls.Add(Me.Button4)
        Me.filesPanel.Controls.Add(Me.sCutLabel)
        Me.filesPanel.Controls.Add(Me.sCutLink)
        Me.filesPanel.Controls.Add(Me.Label53)
        Me.filesPanel.Controls.Add(Me.newFile)
        Me.filesPanel.Controls.Add(Me.newShortcut)
        Me.filesPanel.Controls.Add(Me.deleteFile)
        Me.filesPanel.Controls.Add(Me.fileDestination)
        Me.filesPanel.Controls.Add(Me.filenamebox)
        Me.filesPanel.Controls.Add(Me.editFile)
        Me.filesPanel.Controls.Add(Me.filesList)
        Me.filesPanel.Enabled = False
        Me.filesPanel.Location = New System.Drawing.Point(304, 241)
        Me.filesPanel.Name = "filesPanel"
        Me.filesPanel.Size = New System.Drawing.Size(123, 91)
        Me.filesPanel.TabIndex = 16
        Me.filesPanel.Tag = "Files"
        '
        'securityAppInstall
        '
        Me.securityAppInstall.AutoSize = True
        Me.securityAppInstall.Checked = True
        Me.securityAppInstall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.securityAppInstall.Location = New System.Drawing.Point(26, 454)
        Me.securityAppInstall.Name = "securityAppInstall"
        Me.securityAppInstall.Size = New System.Drawing.Size(329, 17)
        Me.securityAppInstall.TabIndex = 11
        Me.securityAppInstall.Text = "Add Security\AppInstall info for each exe and dll file to the RGU."
        Me.securityAppInstall.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(203, 36)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 23)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Import Cab ..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'sCutLabel
        '
        Me.sCutLabel.AutoSize = True
        Me.sCutLabel.Location = New System.Drawing.Point(26, 413)
        Me.sCutLabel.Name = "sCutLabel"
        Me.sCutLabel.Size = New System.Drawing.Size(51, 13)
        Me.sCutLabel.TabIndex = 9
        Me.sCutLabel.Text = "Links To:"
        Me.sCutLabel.Visible = False
        '
        'sCutLink
        '
        Me.sCutLink.Enabled = False
        Me.sCutLink.Location = New System.Drawing.Point(79, 410)
        Me.sCutLink.Name = "sCutLink"
        Me.sCutLink.Size = New System.Drawing.Size(304, 20)
        Me.sCutLink.TabIndex = 4
        Me.sCutLink.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(26, 14)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(312, 13)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Drag n' Drop is also supported from Windows Explorer"
        '
        'newFile
        '
        Me.newFile.Location = New System.Drawing.Point(112, 36)
        Me.newFile.Name = "newFile"
        Me.newFile.Size = New System.Drawing.Size(85, 23)
        Me.newFile.TabIndex = 8
        Me.newFile.Text = "New File ..."
        Me.newFile.UseVisualStyleBackColor = True
        '
        'newShortcut
        '
        Me.newShortcut.Location = New System.Drawing.Point(21, 36)
        Me.newShortcut.Name = "newShortcut"
        Me.newShortcut.Size = New System.Drawing.Size(85, 23)
        Me.newShortcut.TabIndex = 7
        Me.newShortcut.Text = "New Shortcut"
        Me.newShortcut.UseVisualStyleBackColor = True
        '
        'deleteFile
        '
        Me.deleteFile.Enabled = False
        Me.deleteFile.Location = New System.Drawing.Point(393, 410)
        Me.deleteFile.Name = "deleteFile"
        Me.deleteFile.Size = New System.Drawing.Size(61, 23)
        Me.deleteFile.TabIndex = 6
        Me.deleteFile.Text = "Remove"
        Me.deleteFile.UseVisualStyleBackColor = True
        '
        'fileDestination
        '
        Me.fileDestination.Enabled = False
        Me.fileDestination.Location = New System.Drawing.Point(170, 383)
        Me.fileDestination.Name = "fileDestination"
        Me.fileDestination.Size = New System.Drawing.Size(213, 20)
        Me.fileDestination.TabIndex = 3
        '
        'filenamebox
        '
        Me.filenamebox.Enabled = False
        Me.filenamebox.Location = New System.Drawing.Point(21, 383)
        Me.filenamebox.Name = "filenamebox"
        Me.filenamebox.Size = New System.Drawing.Size(140, 20)
        Me.filenamebox.TabIndex = 2
        '
        'editFile
        '
        Me.editFile.Enabled = False
        Me.editFile.Location = New System.Drawing.Point(393, 381)
        Me.editFile.Name = "editFile"
        Me.editFile.Size = New System.Drawing.Size(61, 23)
        Me.editFile.TabIndex = 5
        Me.editFile.Text = "Edit"
        Me.editFile.UseVisualStyleBackColor = True
        '
        'filesList
        '
        Me.filesList.AllowDrop = True
        Me.filesList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.filesList.FullRowSelect = True
        Me.filesList.Location = New System.Drawing.Point(21, 67)
        Me.filesList.Name = "filesList"
        Me.filesList.ShowItemToolTips = True
        Me.filesList.Size = New System.Drawing.Size(432, 308)
        Me.filesList.TabIndex = 1
        Me.filesList.UseCompatibleStateImageBehavior = False
        Me.filesList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Filename"
        Me.ColumnHeader4.Width = 124
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Type"
        Me.ColumnHeader5.Width = 89
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Destination"
        Me.ColumnHeader6.Width = 180
        '
        'messagePanel
        '
        Me.messagePanel.AutoScroll = True
        Me.messagePanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.messagePanel.Controls.Add(Me.setSMSTrash)
        Me.messagePanel.Controls.Add(Me.Label49)
        Me.messagePanel.Controls.Add(Me.Label38)
        Me.messagePanel.Controls.Add(Me.setSMSDeliveryNotify)
        Me.messagePanel.Controls.Add(Me.setSMSSaveSent)
        Me.messagePanel.Controls.Add(Me.setSMSIndentBody)
        Me.messagePanel.Controls.Add(Me.setSMSIncludeOriginal)
        Me.messagePanel.Controls.Add(Me.setSMSShowDateTime)
        Me.messagePanel.Controls.Add(Me.setSMSUseCallback)
        Me.messagePanel.Enabled = False
        Me.messagePanel.Location = New System.Drawing.Point(138, 19)
        Me.messagePanel.Name = "messagePanel"
        Me.messagePanel.Size = New System.Drawing.Size(103, 83)
        Me.messagePanel.TabIndex = 15
        Me.messagePanel.Tag = "Messaging"
        '
        'setSMSTrash
        '
        Me.setSMSTrash.AutoSize = True
        Me.setSMSTrash.Location = New System.Drawing.Point(192, 172)
        Me.setSMSTrash.Name = "setSMSTrash"
        Me.setSMSTrash.Size = New System.Drawing.Size(143, 17)
        Me.setSMSTrash.TabIndex = 9
        Me.setSMSTrash.Text = "Empty Trash Immediately"
        Me.setSMSTrash.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(161, 94)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(55, 13)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "General:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(31, 94)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(37, 13)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "SMS:"
        '
        'setSMSDeliveryNotify
        '
        Me.setSMSDeliveryNotify.AutoSize = True
        Me.setSMSDeliveryNotify.Location = New System.Drawing.Point(50, 130)
        Me.setSMSDeliveryNotify.Name = "setSMSDeliveryNotify"
        Me.setSMSDeliveryNotify.Size = New System.Drawing.Size(120, 17)
        Me.setSMSDeliveryNotify.TabIndex = 6
        Me.setSMSDeliveryNotify.Text = "Delivery Notification"
        Me.setSMSDeliveryNotify.UseVisualStyleBackColor = True
        '
        'setSMSSaveSent
        '
        Me.setSMSSaveSent.AutoSize = True
        Me.setSMSSaveSent.Checked = True
        Me.setSMSSaveSent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSMSSaveSent.Location = New System.Drawing.Point(192, 131)
        Me.setSMSSaveSent.Name = "setSMSSaveSent"
        Me.setSMSSaveSent.Size = New System.Drawing.Size(76, 17)
        Me.setSMSSaveSent.TabIndex = 5
        Me.setSMSSaveSent.Text = "Save Sent"
        Me.setSMSSaveSent.UseVisualStyleBackColor = True
        '
        'setSMSIndentBody
        '
        Me.setSMSIndentBody.AutoSize = True
        Me.setSMSIndentBody.Checked = True
        Me.setSMSIndentBody.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSMSIndentBody.Location = New System.Drawing.Point(192, 151)
        Me.setSMSIndentBody.Name = "setSMSIndentBody"
        Me.setSMSIndentBody.Size = New System.Drawing.Size(83, 17)
        Me.setSMSIndentBody.TabIndex = 4
        Me.setSMSIndentBody.Text = "Indent Body"
        Me.setSMSIndentBody.UseVisualStyleBackColor = True
        '
        'setSMSIncludeOriginal
        '
        Me.setSMSIncludeOriginal.AutoSize = True
        Me.setSMSIncludeOriginal.Location = New System.Drawing.Point(50, 150)
        Me.setSMSIncludeOriginal.Name = "setSMSIncludeOriginal"
        Me.setSMSIncludeOriginal.Size = New System.Drawing.Size(99, 17)
        Me.setSMSIncludeOriginal.TabIndex = 3
        Me.setSMSIncludeOriginal.Text = "Include Original"
        Me.setSMSIncludeOriginal.UseVisualStyleBackColor = True
        '
        'setSMSShowDateTime
        '
        Me.setSMSShowDateTime.AutoSize = True
        Me.setSMSShowDateTime.Checked = True
        Me.setSMSShowDateTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSMSShowDateTime.Location = New System.Drawing.Point(192, 111)
        Me.setSMSShowDateTime.Name = "setSMSShowDateTime"
        Me.setSMSShowDateTime.Size = New System.Drawing.Size(107, 17)
        Me.setSMSShowDateTime.TabIndex = 2
        Me.setSMSShowDateTime.Text = "Show Date/Time"
        Me.setSMSShowDateTime.UseVisualStyleBackColor = True
        '
        'setSMSUseCallback
        '
        Me.setSMSUseCallback.AutoSize = True
        Me.setSMSUseCallback.Checked = True
        Me.setSMSUseCallback.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSMSUseCallback.Location = New System.Drawing.Point(50, 110)
        Me.setSMSUseCallback.Name = "setSMSUseCallback"
        Me.setSMSUseCallback.Size = New System.Drawing.Size(105, 17)
        Me.setSMSUseCallback.TabIndex = 0
        Me.setSMSUseCallback.Text = "Send Callback #"
        Me.setSMSUseCallback.UseVisualStyleBackColor = True
        '
        'provxmlPanel
        '
        Me.provxmlPanel.AutoScroll = True
        Me.provxmlPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.provxmlPanel.Controls.Add(Me.provWM5)
        Me.provxmlPanel.Controls.Add(Me.provWM6)
        Me.provxmlPanel.Controls.Add(Me.Label102)
        Me.provxmlPanel.Controls.Add(Me.Label101)
        Me.provxmlPanel.Controls.Add(Me.Label99)
        Me.provxmlPanel.Controls.Add(Me.Label98)
        Me.provxmlPanel.Controls.Add(Me.provBox)
        Me.provxmlPanel.Enabled = False
        Me.provxmlPanel.Location = New System.Drawing.Point(247, 338)
        Me.provxmlPanel.Name = "provxmlPanel"
        Me.provxmlPanel.Size = New System.Drawing.Size(118, 79)
        Me.provxmlPanel.TabIndex = 27
        Me.provxmlPanel.Tag = "RegEntries"
        '
        'provWM5
        '
        Me.provWM5.AutoSize = True
        Me.provWM5.Location = New System.Drawing.Point(329, 513)
        Me.provWM5.Name = "provWM5"
        Me.provWM5.Size = New System.Drawing.Size(33, 13)
        Me.provWM5.TabIndex = 6
        Me.provWM5.TabStop = True
        Me.provWM5.Tag = "http://msdn2.microsoft.com/en-us/library/ms889539.aspx"
        Me.provWM5.Text = "WM5"
        Me.provWM5.VisitedLinkColor = System.Drawing.Color.Cyan
        '
        'provWM6
        '
        Me.provWM6.AutoSize = True
        Me.provWM6.Location = New System.Drawing.Point(147, 513)
        Me.provWM6.Name = "provWM6"
        Me.provWM6.Size = New System.Drawing.Size(155, 13)
        Me.provWM6.TabIndex = 5
        Me.provWM6.TabStop = True
        Me.provWM6.Tag = "http://msdn2.microsoft.com/en-us/library/bb737536.aspx"
        Me.provWM6.Text = "MSDN provxml reference WM6"
        Me.provWM6.VisitedLinkColor = System.Drawing.Color.Cyan
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Red
        Me.Label102.Location = New System.Drawing.Point(26, 58)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(310, 26)
        Me.Label102.TabIndex = 4
        Me.Label102.Text = "Advanced users only.  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A bad entry could negate your oth" & _
            "er provxml settings."
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(21, 486)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(121, 13)
        Me.Label101.TabIndex = 3
        Me.Label101.Text = "</wap-provisioningdoc>"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(20, 90)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(116, 13)
        Me.Label99.TabIndex = 2
        Me.Label99.Text = "<wap-provisioningdoc>"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(24, 15)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(295, 39)
        Me.Label98.TabIndex = 1
        Me.Label98.Text = "Any additional provxml entries may be pasted here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "They will be added t" & _
            "o the end of the provxml file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Drag n' Drop of provxml is support" & _
            "ed."
        '
        'provBox
        '
        Me.provBox.AllowDrop = True
        Me.provBox.Location = New System.Drawing.Point(21, 107)
        Me.provBox.Multiline = True
        Me.provBox.Name = "provBox"
        Me.provBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.provBox.Size = New System.Drawing.Size(448, 377)
        Me.provBox.TabIndex = 0
        Me.provBox.WordWrap = False
        '
        'SoundNnotifyPanel
        '
        Me.SoundNnotifyPanel.AutoScroll = True
        Me.SoundNnotifyPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.SoundNnotifyPanel.Controls.Add(Me.setIndividualSounds)
        Me.SoundNnotifyPanel.Controls.Add(Me.saveSound)
        Me.SoundNnotifyPanel.Controls.Add(Me.eventLabel)
        Me.SoundNnotifyPanel.Controls.Add(Me.soundList)
        Me.SoundNnotifyPanel.Controls.Add(Me.Label97)
        Me.SoundNnotifyPanel.Controls.Add(Me.setSound)
        Me.SoundNnotifyPanel.Controls.Add(Me.Label52)
        Me.SoundNnotifyPanel.Controls.Add(Me.setSoundTaps)
        Me.SoundNnotifyPanel.Controls.Add(Me.setSoundHardbuttons)
        Me.SoundNnotifyPanel.Controls.Add(Me.Label51)
        Me.SoundNnotifyPanel.Controls.Add(Me.Label50)
        Me.SoundNnotifyPanel.Controls.Add(Me.setSoundAlarms)
        Me.SoundNnotifyPanel.Controls.Add(Me.setSoundPrograms)
        Me.SoundNnotifyPanel.Controls.Add(Me.setSoundEvents)
        Me.SoundNnotifyPanel.Enabled = False
        Me.SoundNnotifyPanel.Location = New System.Drawing.Point(431, 438)
        Me.SoundNnotifyPanel.Name = "SoundNnotifyPanel"
        Me.SoundNnotifyPanel.Size = New System.Drawing.Size(80, 95)
        Me.SoundNnotifyPanel.TabIndex = 12
        Me.SoundNnotifyPanel.Tag = "Sounds"
        '
        'setIndividualSounds
        '
        Me.setIndividualSounds.AutoSize = True
        Me.setIndividualSounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setIndividualSounds.Location = New System.Drawing.Point(24, 224)
        Me.setIndividualSounds.Name = "setIndividualSounds"
        Me.setIndividualSounds.Size = New System.Drawing.Size(154, 17)
        Me.setIndividualSounds.TabIndex = 20
        Me.setIndividualSounds.Text = "Set Individual Sounds:"
        Me.setIndividualSounds.UseVisualStyleBackColor = True
        '
        'saveSound
        '
        Me.saveSound.Enabled = False
        Me.saveSound.Location = New System.Drawing.Point(250, 430)
        Me.saveSound.Name = "saveSound"
        Me.saveSound.Size = New System.Drawing.Size(77, 24)
        Me.saveSound.TabIndex = 19
        Me.saveSound.Text = "Save"
        Me.saveSound.UseVisualStyleBackColor = True
        '
        'eventLabel
        '
        Me.eventLabel.AutoSize = True
        Me.eventLabel.Location = New System.Drawing.Point(27, 412)
        Me.eventLabel.Name = "eventLabel"
        Me.eventLabel.Size = New System.Drawing.Size(38, 13)
        Me.eventLabel.TabIndex = 18
        Me.eventLabel.Text = "Event:"
        '
        'soundList
        '
        Me.soundList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15})
        Me.soundList.Enabled = False
        ListViewItem18.StateImageIndex = 0
        ListViewItem18.Tag = "A877D65A-239C-47a7-9304-0D347F580408"
        ListViewItem19.StateImageIndex = 0
        ListViewItem19.Tag = "C3465585-39EF-4c9b-B2A3-5558BF27BFB0"
        ListViewItem20.StateImageIndex = 0
        ListViewItem20.Tag = "A877D65B-239C-47a7-9304-0D347F580408"
        ListViewItem21.StateImageIndex = 0
        ListViewItem21.Tag = "70C48D00-C1A6-43cf-B4C5-5B4E771E2462"
        ListViewItem22.StateImageIndex = 0
        ListViewItem22.Tag = "3C781384-05F3-4035-A8F9-C23F19A93AF0"
        ListViewItem23.StateImageIndex = 0
        ListViewItem23.Tag = "RingTone"
        ListViewItem24.StateImageIndex = 0
        ListViewItem24.Tag = "A877D660-239C-47a7-9304-0D347F580408"
        ListViewItem25.StateImageIndex = 0
        ListViewItem25.Tag = "A877D661-239C-47a7-9304-0D347F580408"
        ListViewItem26.StateImageIndex = 0
        ListViewItem26.Tag = "DDBD3B44-80B0-4b24-9DC4-839FEA6E559E"
        ListViewItem27.StateImageIndex = 0
        ListViewItem27.Tag = "8ddf46e7-56ed-4750-9e58-afc6ce486d03"
        ListViewItem28.StateImageIndex = 0
        ListViewItem28.Tag = "8ddf46e8-56ed-4750-9e58-afc6ce486d03"
        ListViewItem29.StateImageIndex = 0
        ListViewItem29.Tag = "15F11F90-8A5F-454c-89FC-BA9B7AAB0CAD"
        Me.soundList.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29})
        Me.soundList.Location = New System.Drawing.Point(22, 248)
        Me.soundList.Name = "soundList"
        Me.soundList.Size = New System.Drawing.Size(462, 156)
        Me.soundList.TabIndex = 17
        Me.soundList.UseCompatibleStateImageBehavior = False
        Me.soundList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Event"
        Me.ColumnHeader14.Width = 214
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Sound"
        Me.ColumnHeader15.Width = 218
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(25, 436)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(41, 13)
        Me.Label97.TabIndex = 16
        Me.Label97.Text = "Sound:"
        '
        'setSound
        '
        Me.setSound.Enabled = False
        Me.setSound.FormattingEnabled = True
        Me.setSound.Items.AddRange(New Object() {"Alarm1.wma", "Alarm2.wma", "Alarm3.wav", "Alarm4.wma", "Alarm5.wav", "Default.wav", "Infbeg.wav", "Infend.wav", "Loudest.wav", "MenuPop.wav", "notify.wma", "Quietest.wav", "Ring-Standard .wma", "Ring-Vision .wma", "Ring-WindowsMobile .wma", "Splat.wav", "Voicebeep.wav"})
        Me.setSound.Location = New System.Drawing.Point(66, 432)
        Me.setSound.Name = "setSound"
        Me.setSound.Size = New System.Drawing.Size(165, 21)
        Me.setSound.TabIndex = 9
        Me.setSound.Text = "Ring-Standard .wma"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(20, 51)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 13)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "Sounds:"
        '
        'setSoundTaps
        '
        Me.setSoundTaps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setSoundTaps.FormattingEnabled = True
        Me.setSoundTaps.Items.AddRange(New Object() {"Off", "Soft", "Loud"})
        Me.setSoundTaps.Location = New System.Drawing.Point(127, 174)
        Me.setSoundTaps.Name = "setSoundTaps"
        Me.setSoundTaps.Size = New System.Drawing.Size(65, 21)
        Me.setSoundTaps.TabIndex = 7
        '
        'setSoundHardbuttons
        '
        Me.setSoundHardbuttons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setSoundHardbuttons.FormattingEnabled = True
        Me.setSoundHardbuttons.Items.AddRange(New Object() {"Off", "Soft", "Loud"})
        Me.setSoundHardbuttons.Location = New System.Drawing.Point(127, 147)
        Me.setSoundHardbuttons.Name = "setSoundHardbuttons"
        Me.setSoundHardbuttons.Size = New System.Drawing.Size(65, 21)
        Me.setSoundHardbuttons.TabIndex = 6
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(50, 178)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(71, 13)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "Screen Taps:"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(49, 150)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(72, 13)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "Hard Buttons:"
        '
        'setSoundAlarms
        '
        Me.setSoundAlarms.AutoSize = True
        Me.setSoundAlarms.Checked = True
        Me.setSoundAlarms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSoundAlarms.Location = New System.Drawing.Point(69, 114)
        Me.setSoundAlarms.Name = "setSoundAlarms"
        Me.setSoundAlarms.Size = New System.Drawing.Size(174, 17)
        Me.setSoundAlarms.TabIndex = 3
        Me.setSoundAlarms.Text = "Notifications (alarms, reminders)"
        Me.setSoundAlarms.UseVisualStyleBackColor = True
        '
        'setSoundPrograms
        '
        Me.setSoundPrograms.AutoSize = True
        Me.setSoundPrograms.Checked = True
        Me.setSoundPrograms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSoundPrograms.Location = New System.Drawing.Point(51, 91)
        Me.setSoundPrograms.Name = "setSoundPrograms"
        Me.setSoundPrograms.Size = New System.Drawing.Size(70, 17)
        Me.setSoundPrograms.TabIndex = 1
        Me.setSoundPrograms.Text = "Programs"
        Me.setSoundPrograms.UseVisualStyleBackColor = True
        '
        'setSoundEvents
        '
        Me.setSoundEvents.AutoSize = True
        Me.setSoundEvents.Checked = True
        Me.setSoundEvents.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setSoundEvents.Location = New System.Drawing.Point(51, 68)
        Me.setSoundEvents.Name = "setSoundEvents"
        Me.setSoundEvents.Size = New System.Drawing.Size(183, 17)
        Me.setSoundEvents.TabIndex = 0
        Me.setSoundEvents.Text = "Events (warnings, system events)"
        Me.setSoundEvents.UseVisualStyleBackColor = True
        '
        'exchangePanel
        '
        Me.exchangePanel.AutoScroll = True
        Me.exchangePanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.exchangePanel.Controls.Add(Me.Label95)
        Me.exchangePanel.Controls.Add(Me.exMailBodyTruncation)
        Me.exchangePanel.Controls.Add(Me.Label96)
        Me.exchangePanel.Controls.Add(Me.Label89)
        Me.exchangePanel.Controls.Add(Me.exMailAttachments)
        Me.exchangePanel.Controls.Add(Me.Label90)
        Me.exchangePanel.Controls.Add(Me.Label91)
        Me.exchangePanel.Controls.Add(Me.exBodyTruncation)
        Me.exchangePanel.Controls.Add(Me.Label92)
        Me.exchangePanel.Controls.Add(Me.Label93)
        Me.exchangePanel.Controls.Add(Me.exPeakFrequency)
        Me.exchangePanel.Controls.Add(Me.Label94)
        Me.exchangePanel.Controls.Add(Me.Label76)
        Me.exchangePanel.Controls.Add(Me.exchangeContacts)
        Me.exchangePanel.Controls.Add(Me.exchangeCalendar)
        Me.exchangePanel.Controls.Add(Me.exchangeMail)
        Me.exchangePanel.Controls.Add(Me.exchangeSSL)
        Me.exchangePanel.Controls.Add(Me.Label75)
        Me.exchangePanel.Controls.Add(Me.exchangeDomain)
        Me.exchangePanel.Controls.Add(Me.exchangeRemove)
        Me.exchangePanel.Controls.Add(Me.exchangeSave)
        Me.exchangePanel.Controls.Add(Me.newExchange)
        Me.exchangePanel.Controls.Add(Me.exchangeList)
        Me.exchangePanel.Controls.Add(Me.Label79)
        Me.exchangePanel.Controls.Add(Me.exchangePass)
        Me.exchangePanel.Controls.Add(Me.Label80)
        Me.exchangePanel.Controls.Add(Me.exchangeUser)
        Me.exchangePanel.Controls.Add(Me.Label82)
        Me.exchangePanel.Controls.Add(Me.exchangeServer)
        Me.exchangePanel.Controls.Add(Me.Label85)
        Me.exchangePanel.Enabled = False
        Me.exchangePanel.Location = New System.Drawing.Point(381, 335)
        Me.exchangePanel.Name = "exchangePanel"
        Me.exchangePanel.Size = New System.Drawing.Size(128, 77)
        Me.exchangePanel.TabIndex = 26
        Me.exchangePanel.Tag = "Messaging"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(360, 257)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(38, 13)
        Me.Label95.TabIndex = 50
        Me.Label95.Text = "(bytes)"
        '
        'exMailBodyTruncation
        '
        Me.exMailBodyTruncation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.exMailBodyTruncation.Enabled = False
        Me.exMailBodyTruncation.FormattingEnabled = True
        Me.exMailBodyTruncation.Items.AddRange(New Object() {"Full Message", "Headers Only", "512", "1024", "5120"})
        Me.exMailBodyTruncation.Location = New System.Drawing.Point(263, 253)
        Me.exMailBodyTruncation.Name = "exMailBodyTruncation"
        Me.exMailBodyTruncation.Size = New System.Drawing.Size(96, 21)
        Me.exMailBodyTruncation.TabIndex = 48
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(136, 257)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(124, 13)
        Me.Label96.TabIndex = 49
        Me.Label96.Text = "Download (for Mail body)"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(360, 283)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 13)
        Me.Label89.TabIndex = 47
        Me.Label89.Text = "(bytes)"
        '
        'exMailAttachments
        '
        Me.exMailAttachments.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.exMailAttachments.Enabled = False
        Me.exMailAttachments.FormattingEnabled = True
        Me.exMailAttachments.Items.AddRange(New Object() {"No Attachments", "All Attachments", "512", "1024", "2048", "5120"})
        Me.exMailAttachments.Location = New System.Drawing.Point(263, 278)
        Me.exMailAttachments.Name = "exMailAttachments"
        Me.exMailAttachments.Size = New System.Drawing.Size(97, 21)
        Me.exMailAttachments.TabIndex = 41
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(98, 284)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(162, 13)
        Me.Label90.TabIndex = 46
        Me.Label90.Text = "Download (For Mail attachments)"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(360, 231)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 13)
        Me.Label91.TabIndex = 45
        Me.Label91.Text = "(bytes)"
        '
        'exBodyTruncation
        '
        Me.exBodyTruncation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.exBodyTruncation.Enabled = False
        Me.exBodyTruncation.FormattingEnabled = True
        Me.exBodyTruncation.Items.AddRange(New Object() {"Full Message", "Headers Only", "512", "1024", "5120"})
        Me.exBodyTruncation.Location = New System.Drawing.Point(263, 227)
        Me.exBodyTruncation.Name = "exBodyTruncation"
        Me.exBodyTruncation.Size = New System.Drawing.Size(96, 21)
        Me.exBodyTruncation.TabIndex = 40
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(32, 231)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(227, 13)
        Me.Label92.TabIndex = 44
        Me.Label92.Text = "Download (for notes in Contacts and Calendar)"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(293, 313)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(49, 13)
        Me.Label93.TabIndex = 43
        Me.Label93.Text = "minute(s)"
        '
        'exPeakFrequency
        '
        Me.exPeakFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.exPeakFrequency.Enabled = False
        Me.exPeakFrequency.FormattingEnabled = True
        Me.exPeakFrequency.Items.AddRange(New Object() {"As new items arrive (if server supports it)", "Never", "1", "2", "3", "4", "5", "10", "15", "30", "60", "90", "120", "180", "240", "360", "1440"})
        Me.exPeakFrequency.Location = New System.Drawing.Point(99, 308)
        Me.exPeakFrequency.Name = "exPeakFrequency"
        Me.exPeakFrequency.Size = New System.Drawing.Size(190, 21)
        Me.exPeakFrequency.TabIndex = 39
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(32, 311)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(67, 13)
        Me.Label94.TabIndex = 42
        Me.Label94.Text = "Check every"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(33, 200)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(73, 13)
        Me.Label76.TabIndex = 29
        Me.Label76.Text = "What to sync:"
        '
        'exchangeContacts
        '
        Me.exchangeContacts.AutoSize = True
        Me.exchangeContacts.Enabled = False
        Me.exchangeContacts.Location = New System.Drawing.Point(174, 200)
        Me.exchangeContacts.Name = "exchangeContacts"
        Me.exchangeContacts.Size = New System.Drawing.Size(68, 17)
        Me.exchangeContacts.TabIndex = 28
        Me.exchangeContacts.Text = "Contacts"
        Me.exchangeContacts.UseVisualStyleBackColor = True
        '
        'exchangeCalendar
        '
        Me.exchangeCalendar.AutoSize = True
        Me.exchangeCalendar.Enabled = False
        Me.exchangeCalendar.Location = New System.Drawing.Point(254, 200)
        Me.exchangeCalendar.Name = "exchangeCalendar"
        Me.exchangeCalendar.Size = New System.Drawing.Size(68, 17)
        Me.exchangeCalendar.TabIndex = 27
        Me.exchangeCalendar.Text = "Calendar"
        Me.exchangeCalendar.UseVisualStyleBackColor = True
        '
        'exchangeMail
        '
        Me.exchangeMail.AutoSize = True
        Me.exchangeMail.Enabled = False
        Me.exchangeMail.Location = New System.Drawing.Point(114, 200)
        Me.exchangeMail.Name = "exchangeMail"
        Me.exchangeMail.Size = New System.Drawing.Size(45, 17)
        Me.exchangeMail.TabIndex = 26
        Me.exchangeMail.Text = "Mail"
        Me.exchangeMail.UseVisualStyleBackColor = True
        '
        'exchangeSSL
        '
        Me.exchangeSSL.AutoSize = True
        Me.exchangeSSL.Enabled = False
        Me.exchangeSSL.Location = New System.Drawing.Point(51, 342)
        Me.exchangeSSL.Name = "exchangeSSL"
        Me.exchangeSSL.Size = New System.Drawing.Size(52, 17)
        Me.exchangeSSL.TabIndex = 25
        Me.exchangeSSL.Text = "SSL?"
        Me.exchangeSSL.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(57, 132)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(46, 13)
        Me.Label75.TabIndex = 24
        Me.Label75.Text = "Domain:"
        '
        'exchangeDomain
        '
        Me.exchangeDomain.Enabled = False
        Me.exchangeDomain.Location = New System.Drawing.Point(105, 129)
        Me.exchangeDomain.Name = "exchangeDomain"
        Me.exchangeDomain.Size = New System.Drawing.Size(125, 20)
        Me.exchangeDomain.TabIndex = 23
        '
        'exchangeRemove
        '
        Me.exchangeRemove.Enabled = False
        Me.exchangeRemove.Location = New System.Drawing.Point(358, 367)
        Me.exchangeRemove.Name = "exchangeRemove"
        Me.exchangeRemove.Size = New System.Drawing.Size(79, 21)
        Me.exchangeRemove.TabIndex = 19
        Me.exchangeRemove.Text = "Remove"
        Me.exchangeRemove.UseVisualStyleBackColor = True
        '
        'exchangeSave
        '
        Me.exchangeSave.Enabled = False
        Me.exchangeSave.Location = New System.Drawing.Point(123, 366)
        Me.exchangeSave.Name = "exchangeSave"
        Me.exchangeSave.Size = New System.Drawing.Size(79, 21)
        Me.exchangeSave.TabIndex = 18
        Me.exchangeSave.Text = "Save"
        Me.exchangeSave.UseVisualStyleBackColor = True
        '
        'newExchange
        '
        Me.newExchange.Location = New System.Drawing.Point(38, 366)
        Me.newExchange.Name = "newExchange"
        Me.newExchange.Size = New System.Drawing.Size(79, 21)
        Me.newExchange.TabIndex = 17
        Me.newExchange.Text = "New"
        Me.newExchange.UseVisualStyleBackColor = True
        '
        'exchangeList
        '
        Me.exchangeList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.exchangeList.FullRowSelect = True
        Me.exchangeList.Location = New System.Drawing.Point(39, 390)
        Me.exchangeList.Name = "exchangeList"
        Me.exchangeList.Size = New System.Drawing.Size(398, 117)
        Me.exchangeList.TabIndex = 16
        Me.exchangeList.UseCompatibleStateImageBehavior = False
        Me.exchangeList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "User"
        Me.ColumnHeader11.Width = 129
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Server"
        Me.ColumnHeader12.Width = 165
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Domain"
        Me.ColumnHeader13.Width = 73
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(244, 159)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(56, 13)
        Me.Label79.TabIndex = 12
        Me.Label79.Text = "Password:"
        '
        'exchangePass
        '
        Me.exchangePass.Enabled = False
        Me.exchangePass.Location = New System.Drawing.Point(303, 156)
        Me.exchangePass.Name = "exchangePass"
        Me.exchangePass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.exchangePass.Size = New System.Drawing.Size(125, 20)
        Me.exchangePass.TabIndex = 11
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(45, 159)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(58, 13)
        Me.Label80.TabIndex = 10
        Me.Label80.Text = "Username:"
        '
        'exchangeUser
        '
        Me.exchangeUser.Enabled = False
        Me.exchangeUser.Location = New System.Drawing.Point(106, 156)
        Me.exchangeUser.Name = "exchangeUser"
        Me.exchangeUser.Size = New System.Drawing.Size(125, 20)
        Me.exchangeUser.TabIndex = 9
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(61, 103)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(41, 13)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "Server:"
        '
        'exchangeServer
        '
        Me.exchangeServer.Enabled = False
        Me.exchangeServer.Location = New System.Drawing.Point(105, 100)
        Me.exchangeServer.Name = "exchangeServer"
        Me.exchangeServer.Size = New System.Drawing.Size(223, 20)
        Me.exchangeServer.TabIndex = 5
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(43, 19)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(359, 39)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "  Here you can add Mail2Web and/or Exchange accounts and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "they will be a" & _
            "vailable on first boot.  This will add the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "proper provxml files to your OE" & _
            "M."
        '
        'Pop3Panel
        '
        Me.Pop3Panel.AutoScroll = True
        Me.Pop3Panel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.Pop3Panel.Controls.Add(Me.Label84)
        Me.Pop3Panel.Controls.Add(Me.popFullName)
        Me.Pop3Panel.Controls.Add(Me.Label81)
        Me.Pop3Panel.Controls.Add(Me.popAttachments)
        Me.Pop3Panel.Controls.Add(Me.Label83)
        Me.Pop3Panel.Controls.Add(Me.Label77)
        Me.Pop3Panel.Controls.Add(Me.popRetrieve)
        Me.Pop3Panel.Controls.Add(Me.Label78)
        Me.Pop3Panel.Controls.Add(Me.popAltSMTP)
        Me.Pop3Panel.Controls.Add(Me.Label86)
        Me.Pop3Panel.Controls.Add(Me.popSMTPAltDomain)
        Me.Pop3Panel.Controls.Add(Me.Label87)
        Me.Pop3Panel.Controls.Add(Me.popSMTPAltPassword)
        Me.Pop3Panel.Controls.Add(Me.Label88)
        Me.Pop3Panel.Controls.Add(Me.popSMTPAltUsername)
        Me.Pop3Panel.Controls.Add(Me.popSSL)
        Me.Pop3Panel.Controls.Add(Me.Label74)
        Me.Pop3Panel.Controls.Add(Me.popDomain)
        Me.Pop3Panel.Controls.Add(Me.Label73)
        Me.Pop3Panel.Controls.Add(Me.popCheckEvery)
        Me.Pop3Panel.Controls.Add(Me.Label72)
        Me.Pop3Panel.Controls.Add(Me.popRemove)
        Me.Pop3Panel.Controls.Add(Me.popSave)
        Me.Pop3Panel.Controls.Add(Me.popNew)
        Me.Pop3Panel.Controls.Add(Me.popList)
        Me.Pop3Panel.Controls.Add(Me.popAuthRequired)
        Me.Pop3Panel.Controls.Add(Me.Label71)
        Me.Pop3Panel.Controls.Add(Me.popReplyTo)
        Me.Pop3Panel.Controls.Add(Me.Label70)
        Me.Pop3Panel.Controls.Add(Me.popPW)
        Me.Pop3Panel.Controls.Add(Me.Label69)
        Me.Pop3Panel.Controls.Add(Me.popUsername)
        Me.Pop3Panel.Controls.Add(Me.Label68)
        Me.Pop3Panel.Controls.Add(Me.popOutServer)
        Me.Pop3Panel.Controls.Add(Me.Label67)
        Me.Pop3Panel.Controls.Add(Me.popInServer)
        Me.Pop3Panel.Controls.Add(Me.popServiceType)
        Me.Pop3Panel.Controls.Add(Me.Label66)
        Me.Pop3Panel.Controls.Add(Me.Label65)
        Me.Pop3Panel.Controls.Add(Me.PopName)
        Me.Pop3Panel.Controls.Add(Me.Label64)
        Me.Pop3Panel.Enabled = False
        Me.Pop3Panel.Location = New System.Drawing.Point(247, 442)
        Me.Pop3Panel.Name = "Pop3Panel"
        Me.Pop3Panel.Size = New System.Drawing.Size(178, 86)
        Me.Pop3Panel.TabIndex = 19
        Me.Pop3Panel.Tag = "Messaging"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(45, 98)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(57, 13)
        Me.Label84.TabIndex = 40
        Me.Label84.Text = "Full Name:"
        '
        'popFullName
        '
        Me.popFullName.Enabled = False
        Me.popFullName.Location = New System.Drawing.Point(105, 95)
        Me.popFullName.MaxLength = 32
        Me.popFullName.Name = "popFullName"
        Me.popFullName.Size = New System.Drawing.Size(125, 20)
        Me.popFullName.TabIndex = 3
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(403, 284)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(46, 13)
        Me.Label81.TabIndex = 38
        Me.Label81.Text = "(KBytes)"
        '
        'popAttachments
        '
        Me.popAttachments.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.popAttachments.Enabled = False
        Me.popAttachments.FormattingEnabled = True
        Me.popAttachments.Items.AddRange(New Object() {"No Attachments", "All Attachments", "2", "512", "1024", "2048", "5120"})
        Me.popAttachments.Location = New System.Drawing.Point(306, 279)
        Me.popAttachments.Name = "popAttachments"
        Me.popAttachments.Size = New System.Drawing.Size(97, 21)
        Me.popAttachments.TabIndex = 12
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(247, 282)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(55, 13)
        Me.Label83.TabIndex = 36
        Me.Label83.Text = "Download"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(403, 256)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(38, 13)
        Me.Label77.TabIndex = 35
        Me.Label77.Text = "(bytes)"
        '
        'popRetrieve
        '
        Me.popRetrieve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.popRetrieve.Enabled = False
        Me.popRetrieve.FormattingEnabled = True
        Me.popRetrieve.Items.AddRange(New Object() {"Full Message", "Headers Only", "1024", "2048", "5120"})
        Me.popRetrieve.Location = New System.Drawing.Point(306, 252)
        Me.popRetrieve.Name = "popRetrieve"
        Me.popRetrieve.Size = New System.Drawing.Size(96, 21)
        Me.popRetrieve.TabIndex = 11
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(247, 255)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(55, 13)
        Me.Label78.TabIndex = 33
        Me.Label78.Text = "Download"
        '
        'popAltSMTP
        '
        Me.popAltSMTP.AutoSize = True
        Me.popAltSMTP.Enabled = False
        Me.popAltSMTP.Location = New System.Drawing.Point(31, 344)
        Me.popAltSMTP.Name = "popAltSMTP"
        Me.popAltSMTP.Size = New System.Drawing.Size(136, 17)
        Me.popAltSMTP.TabIndex = 15
        Me.popAltSMTP.Text = "Alternate SMTP Login?"
        Me.popAltSMTP.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(51, 365)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(46, 13)
        Me.Label86.TabIndex = 31
        Me.Label86.Text = "Domain:"
        '
        'popSMTPAltDomain
        '
        Me.popSMTPAltDomain.Enabled = False
        Me.popSMTPAltDomain.Location = New System.Drawing.Point(99, 362)
        Me.popSMTPAltDomain.Name = "popSMTPAltDomain"
        Me.popSMTPAltDomain.Size = New System.Drawing.Size(125, 20)
        Me.popSMTPAltDomain.TabIndex = 16
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(238, 392)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(56, 13)
        Me.Label87.TabIndex = 29
        Me.Label87.Text = "Password:"
        '
        'popSMTPAltPassword
        '
        Me.popSMTPAltPassword.Enabled = False
        Me.popSMTPAltPassword.Location = New System.Drawing.Point(297, 389)
        Me.popSMTPAltPassword.Name = "popSMTPAltPassword"
        Me.popSMTPAltPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.popSMTPAltPassword.Size = New System.Drawing.Size(125, 20)
        Me.popSMTPAltPassword.TabIndex = 18
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(39, 392)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(58, 13)
        Me.Label88.TabIndex = 27
        Me.Label88.Text = "Username:"
        '
        'popSMTPAltUsername
        '
        Me.popSMTPAltUsername.Enabled = False
        Me.popSMTPAltUsername.Location = New System.Drawing.Point(100, 389)
        Me.popSMTPAltUsername.Name = "popSMTPAltUsername"
        Me.popSMTPAltUsername.Size = New System.Drawing.Size(125, 20)
        Me.popSMTPAltUsername.TabIndex = 17
        '
        'popSSL
        '
        Me.popSSL.AutoSize = True
        Me.popSSL.Enabled = False
        Me.popSSL.Location = New System.Drawing.Point(48, 322)
        Me.popSSL.Name = "popSSL"
        Me.popSSL.Size = New System.Drawing.Size(52, 17)
        Me.popSSL.TabIndex = 14
        Me.popSSL.Text = "SSL?"
        Me.popSSL.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(58, 170)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(46, 13)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "Domain:"
        '
        'popDomain
        '
        Me.popDomain.Enabled = False
        Me.popDomain.Location = New System.Drawing.Point(106, 169)
        Me.popDomain.Name = "popDomain"
        Me.popDomain.Size = New System.Drawing.Size(125, 20)
        Me.popDomain.TabIndex = 6
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(170, 254)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(49, 13)
        Me.Label73.TabIndex = 22
        Me.Label73.Text = "minute(s)"
        '
        'popCheckEvery
        '
        Me.popCheckEvery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.popCheckEvery.Enabled = False
        Me.popCheckEvery.FormattingEnabled = True
        Me.popCheckEvery.Items.AddRange(New Object() {"Never", "1", "2", "3", "4", "5", "10", "15", "30", "60", "90", "120", "180", "240", "360", "1440"})
        Me.popCheckEvery.Location = New System.Drawing.Point(106, 250)
        Me.popCheckEvery.Name = "popCheckEvery"
        Me.popCheckEvery.Size = New System.Drawing.Size(59, 21)
        Me.popCheckEvery.TabIndex = 10
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(39, 253)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(67, 13)
        Me.Label72.TabIndex = 20
        Me.Label72.Text = "Check every"
        '
        'popRemove
        '
        Me.popRemove.Enabled = False
        Me.popRemove.Location = New System.Drawing.Point(359, 416)
        Me.popRemove.Name = "popRemove"
        Me.popRemove.Size = New System.Drawing.Size(79, 21)
        Me.popRemove.TabIndex = 19
        Me.popRemove.Text = "Remove"
        Me.popRemove.UseVisualStyleBackColor = True
        '
        'popSave
        '
        Me.popSave.Enabled = False
        Me.popSave.Location = New System.Drawing.Point(124, 415)
        Me.popSave.Name = "popSave"
        Me.popSave.Size = New System.Drawing.Size(79, 21)
        Me.popSave.TabIndex = 18
        Me.popSave.Text = "Save"
        Me.popSave.UseVisualStyleBackColor = True
        '
        'popNew
        '
        Me.popNew.Location = New System.Drawing.Point(39, 415)
        Me.popNew.Name = "popNew"
        Me.popNew.Size = New System.Drawing.Size(79, 21)
        Me.popNew.TabIndex = 17
        Me.popNew.Text = "New"
        Me.popNew.UseVisualStyleBackColor = True
        '
        'popList
        '
        Me.popList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.popList.FullRowSelect = True
        Me.popList.Location = New System.Drawing.Point(39, 440)
        Me.popList.Name = "popList"
        Me.popList.Size = New System.Drawing.Size(398, 81)
        Me.popList.TabIndex = 16
        Me.popList.UseCompatibleStateImageBehavior = False
        Me.popList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Account Name"
        Me.ColumnHeader8.Width = 147
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "User"
        Me.ColumnHeader9.Width = 141
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Type"
        Me.ColumnHeader10.Width = 73
        '
        'popAuthRequired
        '
        Me.popAuthRequired.AutoSize = True
        Me.popAuthRequired.Enabled = False
        Me.popAuthRequired.Location = New System.Drawing.Point(29, 303)
        Me.popAuthRequired.Name = "popAuthRequired"
        Me.popAuthRequired.Size = New System.Drawing.Size(212, 17)
        Me.popAuthRequired.TabIndex = 13
        Me.popAuthRequired.Text = "SMTP Server Requires Authentication?"
        Me.popAuthRequired.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(54, 218)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(50, 13)
        Me.Label71.TabIndex = 14
        Me.Label71.Text = "ReplyTo:"
        '
        'popReplyTo
        '
        Me.popReplyTo.Enabled = False
        Me.popReplyTo.Location = New System.Drawing.Point(107, 217)
        Me.popReplyTo.Name = "popReplyTo"
        Me.popReplyTo.Size = New System.Drawing.Size(224, 20)
        Me.popReplyTo.TabIndex = 9
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(245, 196)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(56, 13)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "Password:"
        '
        'popPW
        '
        Me.popPW.Enabled = False
        Me.popPW.Location = New System.Drawing.Point(304, 193)
        Me.popPW.Name = "popPW"
        Me.popPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.popPW.Size = New System.Drawing.Size(125, 20)
        Me.popPW.TabIndex = 8
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(46, 194)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(58, 13)
        Me.Label69.TabIndex = 10
        Me.Label69.Text = "Username:"
        '
        'popUsername
        '
        Me.popUsername.Enabled = False
        Me.popUsername.Location = New System.Drawing.Point(107, 193)
        Me.popUsername.Name = "popUsername"
        Me.popUsername.Size = New System.Drawing.Size(125, 20)
        Me.popUsername.TabIndex = 7
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(16, 145)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(87, 13)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "Outgoing Server:"
        '
        'popOutServer
        '
        Me.popOutServer.Enabled = False
        Me.popOutServer.Location = New System.Drawing.Point(106, 144)
        Me.popOutServer.Name = "popOutServer"
        Me.popOutServer.Size = New System.Drawing.Size(223, 20)
        Me.popOutServer.TabIndex = 5
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(15, 121)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(87, 13)
        Me.Label67.TabIndex = 6
        Me.Label67.Text = "Incoming Server:"
        '
        'popInServer
        '
        Me.popInServer.Enabled = False
        Me.popInServer.Location = New System.Drawing.Point(105, 120)
        Me.popInServer.Name = "popInServer"
        Me.popInServer.Size = New System.Drawing.Size(223, 20)
        Me.popInServer.TabIndex = 4
        '
        'popServiceType
        '
        Me.popServiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.popServiceType.Enabled = False
        Me.popServiceType.FormattingEnabled = True
        Me.popServiceType.Items.AddRange(New Object() {"POP3", "IMAP4"})
        Me.popServiceType.Location = New System.Drawing.Point(323, 71)
        Me.popServiceType.Name = "popServiceType"
        Me.popServiceType.Size = New System.Drawing.Size(72, 21)
        Me.popServiceType.TabIndex = 2
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(245, 75)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 13)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "Account Type:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(21, 75)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(81, 13)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Account Name:"
        '
        'PopName
        '
        Me.PopName.Enabled = False
        Me.PopName.Location = New System.Drawing.Point(105, 72)
        Me.PopName.MaxLength = 32
        Me.PopName.Name = "PopName"
        Me.PopName.Size = New System.Drawing.Size(125, 20)
        Me.PopName.TabIndex = 1
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(43, 19)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(316, 39)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "  Here you can add POP3 and/or IMAP4 accounts and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "they will be avail" & _
            "able on first boot.  This will add the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "proper provxml files to your OEM."
        '
        'TodayPanel
        '
        Me.TodayPanel.AutoScroll = True
        Me.TodayPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.TodayPanel.Controls.Add(Me.Button5)
        Me.TodayPanel.Controls.Add(Me.tdyItems)
        Me.TodayPanel.Controls.Add(Me.Label44)
        Me.TodayPanel.Controls.Add(Me.tdots)
        Me.TodayPanel.Controls.Add(Me.setTapDots)
        Me.TodayPanel.Controls.Add(Me.Label42)
        Me.TodayPanel.Controls.Add(Me.setTBClock)
        Me.TodayPanel.Controls.Add(Me.Label11)
        Me.TodayPanel.Controls.Add(Me.Label10)
        Me.TodayPanel.Controls.Add(Me.setStartGPS)
        Me.TodayPanel.Controls.Add(Me.Label30)
        Me.TodayPanel.Controls.Add(Me.setTodayTheme)
        Me.TodayPanel.Controls.Add(Me.setTdySingleDate)
        Me.TodayPanel.Controls.Add(Me.Label8)
        Me.TodayPanel.Controls.Add(Me.setHideComm)
        Me.TodayPanel.Controls.Add(Me.setHideRotate)
        Me.TodayPanel.Controls.Add(Me.setHidePower)
        Me.TodayPanel.Controls.Add(Me.Label7)
        Me.TodayPanel.Controls.Add(Me.tdyDown)
        Me.TodayPanel.Controls.Add(Me.tdyUp)
        Me.TodayPanel.Enabled = False
        Me.TodayPanel.Location = New System.Drawing.Point(275, 28)
        Me.TodayPanel.Name = "TodayPanel"
        Me.TodayPanel.Size = New System.Drawing.Size(130, 105)
        Me.TodayPanel.TabIndex = 2
        Me.TodayPanel.Tag = "Today"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(180, 172)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(66, 41)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Add From Kitchen ..."
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'tdyItems
        '
        Me.tdyItems.CheckBoxes = True
        Me.tdyItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.tdyItems.FullRowSelect = True
        Me.tdyItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem30.StateImageIndex = 0
        ListViewItem31.StateImageIndex = 0
        ListViewItem32.StateImageIndex = 0
        ListViewItem33.StateImageIndex = 0
        ListViewItem34.StateImageIndex = 0
        ListViewItem35.StateImageIndex = 0
        ListViewItem36.StateImageIndex = 0
        ListViewItem37.StateImageIndex = 0
        Me.tdyItems.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37})
        Me.tdyItems.Location = New System.Drawing.Point(47, 69)
        Me.tdyItems.Name = "tdyItems"
        Me.tdyItems.Size = New System.Drawing.Size(115, 144)
        Me.tdyItems.TabIndex = 24
        Me.tdyItems.UseCompatibleStateImageBehavior = False
        Me.tdyItems.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 100
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(198, 375)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 22
        Me.Label44.Text = "Misc:"
        '
        'tdots
        '
        Me.tdots.AutoSize = True
        Me.tdots.Location = New System.Drawing.Point(219, 390)
        Me.tdots.Name = "tdots"
        Me.tdots.Size = New System.Drawing.Size(100, 13)
        Me.tdots.TabIndex = 21
        Me.tdots.Text = "Tap and Hold Dots:"
        '
        'setTapDots
        '
        Me.setTapDots.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.setTapDots.Location = New System.Drawing.Point(321, 387)
        Me.setTapDots.Name = "setTapDots"
        Me.setTapDots.Size = New System.Drawing.Size(23, 20)
        Me.setTapDots.TabIndex = 20
        Me.setTapDots.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(219, 304)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(37, 13)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "Clock:"
        '
        'setTBClock
        '
        Me.setTBClock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setTBClock.FormattingEnabled = True
        Me.setTBClock.Items.AddRange(New Object() {"Hide", "Battery on Today", "Always a clock"})
        Me.setTBClock.Location = New System.Drawing.Point(258, 300)
        Me.setTBClock.Name = "setTBClock"
        Me.setTBClock.Size = New System.Drawing.Size(86, 21)
        Me.setTBClock.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(196, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Taskbar:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(26, 373)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Start Menu:"
        '
        'setStartGPS
        '
        Me.setStartGPS.AutoSize = True
        Me.setStartGPS.Location = New System.Drawing.Point(53, 389)
        Me.setStartGPS.Name = "setStartGPS"
        Me.setStartGPS.Size = New System.Drawing.Size(119, 17)
        Me.setStartGPS.TabIndex = 15
        Me.setStartGPS.Text = "Show GPS Settings"
        Me.setStartGPS.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(48, 252)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(43, 13)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Theme:"
        '
        'setTodayTheme
        '
        Me.setTodayTheme.Location = New System.Drawing.Point(96, 249)
        Me.setTodayTheme.Name = "setTodayTheme"
        Me.setTodayTheme.Size = New System.Drawing.Size(164, 20)
        Me.setTodayTheme.TabIndex = 11
        Me.setTodayTheme.Text = "\Windows\Wmbe.tsk"
        '
        'setTdySingleDate
        '
        Me.setTdySingleDate.AutoSize = True
        Me.setTdySingleDate.Location = New System.Drawing.Point(51, 224)
        Me.setTdySingleDate.Name = "setTdySingleDate"
        Me.setTdySingleDate.Size = New System.Drawing.Size(104, 17)
        Me.setTdySingleDate.TabIndex = 10
        Me.setTdySingleDate.Text = "Single Line Date"
        Me.setTdySingleDate.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(26, 283)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "System Tray:"
        '
        'setHideComm
        '
        Me.setHideComm.AutoSize = True
        Me.setHideComm.Location = New System.Drawing.Point(51, 345)
        Me.setHideComm.Name = "setHideComm"
        Me.setHideComm.Size = New System.Drawing.Size(104, 17)
        Me.setHideComm.TabIndex = 6
        Me.setHideComm.Text = "Hide Comm Icon"
        Me.setHideComm.UseVisualStyleBackColor = True
        '
        'setHideRotate
        '
        Me.setHideRotate.AutoSize = True
        Me.setHideRotate.Location = New System.Drawing.Point(51, 322)
        Me.setHideRotate.Name = "setHideRotate"
        Me.setHideRotate.Size = New System.Drawing.Size(107, 17)
        Me.setHideRotate.TabIndex = 5
        Me.setHideRotate.Text = "Hide Rotate Icon"
        Me.setHideRotate.UseVisualStyleBackColor = True
        '
        'setHidePower
        '
        Me.setHidePower.AutoSize = True
        Me.setHidePower.Location = New System.Drawing.Point(51, 299)
        Me.setHidePower.Name = "setHidePower"
        Me.setHidePower.Size = New System.Drawing.Size(105, 17)
        Me.setHidePower.TabIndex = 4
        Me.setHidePower.Text = "Hide Power Icon"
        Me.setHidePower.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Today Items:"
        '
        'tdyDown
        '
        Me.tdyDown.Enabled = False
        Me.tdyDown.Location = New System.Drawing.Point(172, 99)
        Me.tdyDown.Name = "tdyDown"
        Me.tdyDown.Size = New System.Drawing.Size(82, 25)
        Me.tdyDown.TabIndex = 2
        Me.tdyDown.Text = "Move Down"
        Me.tdyDown.UseVisualStyleBackColor = True
        '
        'tdyUp
        '
        Me.tdyUp.Enabled = False
        Me.tdyUp.Location = New System.Drawing.Point(172, 69)
        Me.tdyUp.Name = "tdyUp"
        Me.tdyUp.Size = New System.Drawing.Size(82, 25)
        Me.tdyUp.TabIndex = 1
        Me.tdyUp.Text = "Move Up"
        Me.tdyUp.UseVisualStyleBackColor = True
        '
        'oemInfoPanel
        '
        Me.oemInfoPanel.AutoScroll = True
        Me.oemInfoPanel.AutoScrollMargin = New System.Drawing.Size(5, 5)
        Me.oemInfoPanel.Controls.Add(Me.Label63)
        Me.oemInfoPanel.Controls.Add(Me.projectWebsite)
        Me.oemInfoPanel.Controls.Add(Me.Label61)
        Me.oemInfoPanel.Controls.Add(Me.projectAppVersion)
        Me.oemInfoPanel.Controls.Add(Me.Label62)
        Me.oemInfoPanel.Controls.Add(Me.projectVersion)
        Me.oemInfoPanel.Controls.Add(Me.Label60)
        Me.oemInfoPanel.Controls.Add(Me.projectDate)
        Me.oemInfoPanel.Controls.Add(Me.Label59)
        Me.oemInfoPanel.Controls.Add(Me.projectAuthor)
        Me.oemInfoPanel.Controls.Add(Me.useFFF)
        Me.oemInfoPanel.Controls.Add(Me.Label58)
        Me.oemInfoPanel.Controls.Add(Me.projectGroup)
        Me.oemInfoPanel.Controls.Add(Me.Label43)
        Me.oemInfoPanel.Controls.Add(Me.projectTip)
        Me.oemInfoPanel.Controls.Add(Me.Label57)
        Me.oemInfoPanel.Controls.Add(Me.oemstatus)
        Me.oemInfoPanel.Controls.Add(Me.projectEnabled)
        Me.oemInfoPanel.Controls.Add(Me.Label56)
        Me.oemInfoPanel.Controls.Add(Me.guidButton)
        Me.oemInfoPanel.Controls.Add(Me.Label55)
        Me.oemInfoPanel.Controls.Add(Me.Label54)
        Me.oemInfoPanel.Controls.Add(Me.Label39)
        Me.oemInfoPanel.Controls.Add(Me.projectName)
        Me.oemInfoPanel.Controls.Add(Me.projectFolder)
        Me.oemInfoPanel.Controls.Add(Me.guidBox)
        Me.oemInfoPanel.Location = New System.Drawing.Point(138, 453)
        Me.oemInfoPanel.Name = "oemInfoPanel"
        Me.oemInfoPanel.Size = New System.Drawing.Size(79, 82)
        Me.oemInfoPanel.TabIndex = 18
        Me.oemInfoPanel.Tag = "OEMInfo"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(230, 241)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(71, 13)
        Me.Label63.TabIndex = 26
        Me.Label63.Text = "App Website:"
        '
        'projectWebsite
        '
        Me.projectWebsite.Location = New System.Drawing.Point(301, 239)
        Me.projectWebsite.Name = "projectWebsite"
        Me.projectWebsite.Size = New System.Drawing.Size(143, 20)
        Me.projectWebsite.TabIndex = 25
        Me.projectWebsite.Tag = "This is the group your OEM will be displayed under in buildOS."
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(233, 216)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 13)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "App Version:"
        '
        'projectAppVersion
        '
        Me.projectAppVersion.Location = New System.Drawing.Point(301, 214)
        Me.projectAppVersion.Name = "projectAppVersion"
        Me.projectAppVersion.Size = New System.Drawing.Size(143, 20)
        Me.projectAppVersion.TabIndex = 23
        Me.projectAppVersion.Tag = "This is the group your OEM will be displayed under in buildOS."
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(7, 228)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(72, 13)
        Me.Label62.TabIndex = 22
        Me.Label62.Text = "OEM Version:"
        '
        'projectVersion
        '
        Me.projectVersion.Location = New System.Drawing.Point(79, 225)
        Me.projectVersion.Name = "projectVersion"
        Me.projectVersion.Size = New System.Drawing.Size(143, 20)
        Me.projectVersion.TabIndex = 21
        Me.projectVersion.Tag = "This is the group your OEM will be displayed under in buildOS."
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(17, 254)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(60, 13)
        Me.Label60.TabIndex = 20
        Me.Label60.Text = "OEM Date:"
        '
        'projectDate
        '
        Me.projectDate.Location = New System.Drawing.Point(79, 252)
        Me.projectDate.Name = "projectDate"
        Me.projectDate.Size = New System.Drawing.Size(143, 20)
        Me.projectDate.TabIndex = 19
        Me.projectDate.Tag = "This is the group your OEM will be displayed under in buildOS."
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(9, 200)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 13)
        Me.Label59.TabIndex = 18
        Me.Label59.Text = "OEM Author:"
        '
        'projectAuthor
        '
        Me.projectAuthor.Location = New System.Drawing.Point(79, 197)
        Me.projectAuthor.Name = "projectAuthor"
        Me.projectAuthor.Size = New System.Drawing.Size(143, 20)
        Me.projectAuthor.TabIndex = 17
        Me.projectAuthor.Tag = "This is the group your OEM will be displayed under in buildOS."
        '
        'useFFF
        '
        Me.useFFF.AutoSize = True
        Me.useFFF.Checked = True
        Me.useFFF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.useFFF.Location = New System.Drawing.Point(336, 69)
        Me.useFFF.Name = "useFFF"
        Me.useFFF.Size = New System.Drawing.Size(113, 17)
        Me.useFFF.TabIndex = 16
        Me.useFFF.Text = "Use ffffffff in GUID"
        Me.useFFF.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(38, 172)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(39, 13)
        Me.Label58.TabIndex = 15
        Me.Label58.Text = "Group:"
        '
        'projectGroup
        '
        Me.projectGroup.Location = New System.Drawing.Point(79, 170)
        Me.projectGroup.Name = "projectGroup"
        Me.projectGroup.Size = New System.Drawing.Size(251, 20)
        Me.projectGroup.TabIndex = 14
        Me.projectGroup.Tag = "This is the group your OEM will be displayed under in buildOS."
        Me.projectGroup.Text = "OEM"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(52, 146)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(25, 13)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "Tip:"
        '
        'projectTip
        '
        Me.projectTip.Location = New System.Drawing.Point(79, 143)
        Me.projectTip.Name = "projectTip"
        Me.projectTip.Size = New System.Drawing.Size(251, 20)
        Me.projectTip.TabIndex = 12
        Me.projectTip.Tag = "Optional, and also shows up in buildOS as a ""tooltip""."
        Me.projectTip.Text = "All my personal settings."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(15, 303)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(28, 13)
        Me.Label57.TabIndex = 11
        Me.Label57.Text = "Log:"
        '
        'oemstatus
        '
        Me.oemstatus.BackColor = System.Drawing.SystemColors.Window
        Me.oemstatus.Location = New System.Drawing.Point(15, 321)
        Me.oemstatus.Multiline = True
        Me.oemstatus.Name = "oemstatus"
        Me.oemstatus.ReadOnly = True
        Me.oemstatus.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.oemstatus.Size = New System.Drawing.Size(471, 200)
        Me.oemstatus.TabIndex = 10
        Me.oemstatus.Tag = "This shows some info about your OEM when it's created."
        Me.oemstatus.WordWrap = False
        '
        'projectEnabled
        '
        Me.projectEnabled.AutoSize = True
        Me.projectEnabled.Checked = True
        Me.projectEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.projectEnabled.Location = New System.Drawing.Point(76, 286)
        Me.projectEnabled.Name = "projectEnabled"
        Me.projectEnabled.Size = New System.Drawing.Size(160, 17)
        Me.projectEnabled.TabIndex = 8
        Me.projectEnabled.Text = "Enable by default in BuildOS"
        Me.projectEnabled.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(23, 15)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(289, 13)
        Me.Label56.TabIndex = 7
        Me.Label56.Text = "These settings affect the output of the final OEM."
        '
        'guidButton
        '
        Me.guidButton.Location = New System.Drawing.Point(336, 40)
        Me.guidButton.Name = "guidButton"
        Me.guidButton.Size = New System.Drawing.Size(76, 23)
        Me.guidButton.TabIndex = 6
        Me.guidButton.Text = "New GUID"
        Me.guidButton.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(39, 118)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(38, 13)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Name:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(39, 93)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(39, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Folder:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(41, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 13)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "GUID:"
        '
        'projectName
        '
        Me.projectName.Location = New System.Drawing.Point(79, 115)
        Me.projectName.Name = "projectName"
        Me.projectName.Size = New System.Drawing.Size(251, 20)
        Me.projectName.TabIndex = 2
        Me.projectName.Tag = "The name that will be used in BuildOS."
        Me.projectName.Text = "My Personal OEM"
        '
        'projectFolder
        '
        Me.projectFolder.Location = New System.Drawing.Point(79, 88)
        Me.projectFolder.Name = "projectFolder"
        Me.projectFolder.Size = New System.Drawing.Size(251, 20)
        Me.projectFolder.TabIndex = 1
        Me.projectFolder.Tag = "This will become a subfolder of ""YourKitchen\OEM\"""
        Me.projectFolder.Text = "zzzzzOptional_Personal"
        '
        'guidBox
        '
        Me.guidBox.Location = New System.Drawing.Point(79, 42)
        Me.guidBox.Name = "guidBox"
        Me.guidBox.ReadOnly = True
        Me.guidBox.Size = New System.Drawing.Size(251, 20)
        Me.guidBox.TabIndex = 0
        Me.guidBox.Tag = "This is used to uniquely identify your OEM."
        '
        'CalibrationPanel
        '
        Me.CalibrationPanel.AutoScroll = True
        Me.CalibrationPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.CalibrationPanel.Controls.Add(Me.syncTime)
        Me.CalibrationPanel.Controls.Add(Me.Label1)
        Me.CalibrationPanel.Controls.Add(Me.setSkipAutorun)
        Me.CalibrationPanel.Controls.Add(Me.setTZone)
        Me.CalibrationPanel.Controls.Add(Me.Label2)
        Me.CalibrationPanel.Controls.Add(Me.setPreCalStylus)
        Me.CalibrationPanel.Controls.Add(Me.setSkipWelcome)
        Me.CalibrationPanel.Enabled = False
        Me.CalibrationPanel.Location = New System.Drawing.Point(13, 90)
        Me.CalibrationPanel.Name = "CalibrationPanel"
        Me.CalibrationPanel.Size = New System.Drawing.Size(98, 78)
        Me.CalibrationPanel.TabIndex = 0
        Me.CalibrationPanel.Tag = "Calibration"
        '
        'syncTime
        '
        Me.syncTime.AutoSize = True
        Me.syncTime.Location = New System.Drawing.Point(44, 173)
        Me.syncTime.Name = "syncTime"
        Me.syncTime.Size = New System.Drawing.Size(157, 17)
        Me.syncTime.TabIndex = 10
        Me.syncTime.Text = "Enable Time Syncronization"
        Me.syncTime.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 212)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Timezone:"
        '
        'setSkipAutorun
        '
        Me.setSkipAutorun.AutoSize = True
        Me.setSkipAutorun.Location = New System.Drawing.Point(44, 124)
        Me.setSkipAutorun.Name = "setSkipAutorun"
        Me.setSkipAutorun.Size = New System.Drawing.Size(348, 43)
        Me.setSkipAutorun.TabIndex = 8
        Me.setSkipAutorun.Text = "Skip Autorun Customizations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Only use this if you are also selecting " & _
            "your provider from the kitchen " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and havn't already deleted your Ex" & _
            "tROM.)"
        Me.setSkipAutorun.UseVisualStyleBackColor = True
        '
        'setTZone
        '
        Me.setTZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setTZone.FormattingEnabled = True
        Me.setTZone.Items.AddRange(New Object() {"Do Not Set", "(GMT-03:30) Newfoundland Standard Time", "(GMT-04:00) Atlantic Standard Time", "(GMT-05:00) Eastern Standard Time", "(GMT-06:00) Central Standard Time", "(GMT-07:00) Mountain Standard Time", "(GMT-08:00) Pacific Standard Time", "(GMT-09:00) Alaskan Standard Time"})
        Me.setTZone.Location = New System.Drawing.Point(99, 208)
        Me.setTZone.Name = "setTZone"
        Me.setTZone.Size = New System.Drawing.Size(229, 21)
        Me.setTZone.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "These settings affect the calibration of your device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " during the first boot after a" & _
            " hard-reset. "
        '
        'setPreCalStylus
        '
        Me.setPreCalStylus.AutoSize = True
        Me.setPreCalStylus.Location = New System.Drawing.Point(44, 105)
        Me.setPreCalStylus.Name = "setPreCalStylus"
        Me.setPreCalStylus.Size = New System.Drawing.Size(117, 17)
        Me.setPreCalStylus.TabIndex = 1
        Me.setPreCalStylus.Text = "Pre-Calibrate Stylus"
        Me.setPreCalStylus.UseVisualStyleBackColor = True
        '
        'setSkipWelcome
        '
        Me.setSkipWelcome.AutoSize = True
        Me.setSkipWelcome.Location = New System.Drawing.Point(44, 82)
        Me.setSkipWelcome.Name = "setSkipWelcome"
        Me.setSkipWelcome.Size = New System.Drawing.Size(132, 17)
        Me.setSkipWelcome.TabIndex = 0
        Me.setSkipWelcome.Text = "Skip Welcome Screen"
        Me.setSkipWelcome.UseVisualStyleBackColor = True
        '
        'OwnerInfoPanel
        '
        Me.OwnerInfoPanel.AutoScroll = True
        Me.OwnerInfoPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.OwnerInfoPanel.Controls.Add(Me.Button6)
        Me.OwnerInfoPanel.Controls.Add(Me.Label41)
        Me.OwnerInfoPanel.Controls.Add(Me.ownercompany)
        Me.OwnerInfoPanel.Controls.Add(Me.Button3)
        Me.OwnerInfoPanel.Controls.Add(Me.debugLabel)
        Me.OwnerInfoPanel.Controls.Add(Me.Button2)
        Me.OwnerInfoPanel.Controls.Add(Me.Label40)
        Me.OwnerInfoPanel.Controls.Add(Me.Button1)
        Me.OwnerInfoPanel.Controls.Add(Me.OwnerAddress)
        Me.OwnerInfoPanel.Controls.Add(Me.Label18)
        Me.OwnerInfoPanel.Controls.Add(Me.ownerDeviceID)
        Me.OwnerInfoPanel.Controls.Add(Me.Label17)
        Me.OwnerInfoPanel.Controls.Add(Me.Label16)
        Me.OwnerInfoPanel.Controls.Add(Me.Label15)
        Me.OwnerInfoPanel.Controls.Add(Me.OwnerEmail)
        Me.OwnerInfoPanel.Controls.Add(Me.ownerPhone)
        Me.OwnerInfoPanel.Controls.Add(Me.ownerName)
        Me.OwnerInfoPanel.Enabled = False
        Me.OwnerInfoPanel.Location = New System.Drawing.Point(13, 277)
        Me.OwnerInfoPanel.Name = "OwnerInfoPanel"
        Me.OwnerInfoPanel.Size = New System.Drawing.Size(98, 99)
        Me.OwnerInfoPanel.TabIndex = 11
        Me.OwnerInfoPanel.Tag = "Owner"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(332, 76)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 21)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "Bin2Hex"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(19, 71)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 13)
        Me.Label41.TabIndex = 15
        Me.Label41.Text = "Company:"
        '
        'ownercompany
        '
        Me.ownercompany.Location = New System.Drawing.Point(75, 68)
        Me.ownercompany.MaxLength = 36
        Me.ownercompany.Name = "ownercompany"
        Me.ownercompany.Size = New System.Drawing.Size(181, 20)
        Me.ownercompany.TabIndex = 14
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(332, 192)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 21)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "Test Form"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'debugLabel
        '
        Me.debugLabel.AutoSize = True
        Me.debugLabel.Location = New System.Drawing.Point(338, 163)
        Me.debugLabel.Name = "debugLabel"
        Me.debugLabel.Size = New System.Drawing.Size(37, 13)
        Me.debugLabel.TabIndex = 12
        Me.debugLabel.Text = "debug"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(332, 132)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 21)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "String2Hex"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(24, 94)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(48, 13)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "Address:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(332, 103)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 21)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Hex2String"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OwnerAddress
        '
        Me.OwnerAddress.Location = New System.Drawing.Point(75, 94)
        Me.OwnerAddress.MaxLength = 186
        Me.OwnerAddress.Multiline = True
        Me.OwnerAddress.Name = "OwnerAddress"
        Me.OwnerAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.OwnerAddress.Size = New System.Drawing.Size(246, 129)
        Me.OwnerAddress.TabIndex = 8
        Me.OwnerAddress.WordWrap = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 337)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "DeviceID:"
        '
        'ownerDeviceID
        '
        Me.ownerDeviceID.Location = New System.Drawing.Point(79, 333)
        Me.ownerDeviceID.Name = "ownerDeviceID"
        Me.ownerDeviceID.Size = New System.Drawing.Size(181, 20)
        Me.ownerDeviceID.TabIndex = 6
        Me.ownerDeviceID.Text = "Apache"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(24, 234)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Phone#:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 262)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "E-mail:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(24, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Name:"
        '
        'OwnerEmail
        '
        Me.OwnerEmail.Location = New System.Drawing.Point(75, 256)
        Me.OwnerEmail.MaxLength = 36
        Me.OwnerEmail.Name = "OwnerEmail"
        Me.OwnerEmail.Size = New System.Drawing.Size(181, 20)
        Me.OwnerEmail.TabIndex = 2
        '
        'ownerPhone
        '
        Me.ownerPhone.Location = New System.Drawing.Point(75, 231)
        Me.ownerPhone.MaxLength = 25
        Me.ownerPhone.Name = "ownerPhone"
        Me.ownerPhone.Size = New System.Drawing.Size(181, 20)
        Me.ownerPhone.TabIndex = 1
        '
        'ownerName
        '
        Me.ownerName.Location = New System.Drawing.Point(75, 42)
        Me.ownerName.MaxLength = 36
        Me.ownerName.Name = "ownerName"
        Me.ownerName.Size = New System.Drawing.Size(181, 20)
        Me.ownerName.TabIndex = 0
        '
        'powerPanel
        '
        Me.powerPanel.AutoScroll = True
        Me.powerPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.powerPanel.Controls.Add(Me.setACBright)
        Me.powerPanel.Controls.Add(Me.Label36)
        Me.powerPanel.Controls.Add(Me.Label37)
        Me.powerPanel.Controls.Add(Me.setBatteryBright)
        Me.powerPanel.Controls.Add(Me.Label34)
        Me.powerPanel.Controls.Add(Me.Label35)
        Me.powerPanel.Controls.Add(Me.Label33)
        Me.powerPanel.Controls.Add(Me.Label32)
        Me.powerPanel.Controls.Add(Me.Label31)
        Me.powerPanel.Controls.Add(Me.backlabel)
        Me.powerPanel.Controls.Add(Me.setACScreenOut)
        Me.powerPanel.Controls.Add(Me.setBatteryScreenOut)
        Me.powerPanel.Controls.Add(Me.setACPowerOut)
        Me.powerPanel.Controls.Add(Me.setBatteryPowerOut)
        Me.powerPanel.Enabled = False
        Me.powerPanel.Location = New System.Drawing.Point(141, 371)
        Me.powerPanel.Name = "powerPanel"
        Me.powerPanel.Size = New System.Drawing.Size(88, 72)
        Me.powerPanel.TabIndex = 13
        Me.powerPanel.Tag = "Power"
        '
        'setACBright
        '
        Me.setACBright.Location = New System.Drawing.Point(137, 271)
        Me.setACBright.Name = "setACBright"
        Me.setACBright.Size = New System.Drawing.Size(152, 45)
        Me.setACBright.TabIndex = 13
        Me.setACBright.Value = 10
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(48, 278)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 13)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "AC Brightness:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(47, 232)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 13)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "Battery Brightness:"
        '
        'setBatteryBright
        '
        Me.setBatteryBright.Location = New System.Drawing.Point(138, 227)
        Me.setBatteryBright.Name = "setBatteryBright"
        Me.setBatteryBright.Size = New System.Drawing.Size(152, 45)
        Me.setBatteryBright.TabIndex = 10
        Me.setBatteryBright.Value = 8
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(47, 191)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 13)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "AC Poweroff:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(47, 165)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Battery Poweroff:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(47, 99)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 13)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "AC Poweroff:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(47, 73)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(88, 13)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "Battery Poweroff:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(23, 141)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 13)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Backlight:"
        '
        'backlabel
        '
        Me.backlabel.AutoSize = True
        Me.backlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backlabel.Location = New System.Drawing.Point(23, 48)
        Me.backlabel.Name = "backlabel"
        Me.backlabel.Size = New System.Drawing.Size(51, 13)
        Me.backlabel.TabIndex = 4
        Me.backlabel.Text = "Device:"
        '
        'setACScreenOut
        '
        Me.setACScreenOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setACScreenOut.FormattingEnabled = True
        Me.setACScreenOut.Items.AddRange(New Object() {"Do Not Turn Off", "1 min", "2 mins", "3 mins", "4 mins", "5 mins", "6 mins", "7 mins", "8 mins", "9 mins", "10 mins"})
        Me.setACScreenOut.Location = New System.Drawing.Point(138, 186)
        Me.setACScreenOut.Name = "setACScreenOut"
        Me.setACScreenOut.Size = New System.Drawing.Size(110, 21)
        Me.setACScreenOut.TabIndex = 3
        '
        'setBatteryScreenOut
        '
        Me.setBatteryScreenOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setBatteryScreenOut.FormattingEnabled = True
        Me.setBatteryScreenOut.Items.AddRange(New Object() {"Do Not Turn Off", "10 secs", "30 secs", "1 min", "2 mins", "3 mins", "4 mins", "5 mins"})
        Me.setBatteryScreenOut.Location = New System.Drawing.Point(138, 161)
        Me.setBatteryScreenOut.Name = "setBatteryScreenOut"
        Me.setBatteryScreenOut.Size = New System.Drawing.Size(110, 21)
        Me.setBatteryScreenOut.TabIndex = 2
        '
        'setACPowerOut
        '
        Me.setACPowerOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setACPowerOut.FormattingEnabled = True
        Me.setACPowerOut.Items.AddRange(New Object() {"Do Not Turn Off", "1 min", "2 mins", "5 mins", "10 mins", "15 mins", "30 mins"})
        Me.setACPowerOut.Location = New System.Drawing.Point(139, 94)
        Me.setACPowerOut.Name = "setACPowerOut"
        Me.setACPowerOut.Size = New System.Drawing.Size(110, 21)
        Me.setACPowerOut.TabIndex = 1
        '
        'setBatteryPowerOut
        '
        Me.setBatteryPowerOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setBatteryPowerOut.FormattingEnabled = True
        Me.setBatteryPowerOut.Items.AddRange(New Object() {"Do Not Turn Off", "1 min", "2 mins", "3 mins", "4 mins", "5 mins"})
        Me.setBatteryPowerOut.Location = New System.Drawing.Point(139, 67)
        Me.setBatteryPowerOut.Name = "setBatteryPowerOut"
        Me.setBatteryPowerOut.Size = New System.Drawing.Size(110, 21)
        Me.setBatteryPowerOut.TabIndex = 0
        '
        'internetNpiePanel
        '
        Me.internetNpiePanel.AutoScroll = True
        Me.internetNpiePanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.internetNpiePanel.Controls.Add(Me.pieWarning)
        Me.internetNpiePanel.Controls.Add(Me.Label26)
        Me.internetNpiePanel.Controls.Add(Me.Label25)
        Me.internetNpiePanel.Controls.Add(Me.Label24)
        Me.internetNpiePanel.Controls.Add(Me.pieHistory)
        Me.internetNpiePanel.Controls.Add(Me.pieCookies)
        Me.internetNpiePanel.Controls.Add(Me.pieCache)
        Me.internetNpiePanel.Controls.Add(Me.Label23)
        Me.internetNpiePanel.Controls.Add(Me.Label22)
        Me.internetNpiePanel.Controls.Add(Me.setPIECookies)
        Me.internetNpiePanel.Controls.Add(Me.setPIERequests)
        Me.internetNpiePanel.Controls.Add(Me.setPIEConnections)
        Me.internetNpiePanel.Controls.Add(Me.Label21)
        Me.internetNpiePanel.Controls.Add(Me.setHistoryDays)
        Me.internetNpiePanel.Controls.Add(Me.setIEWarn)
        Me.internetNpiePanel.Controls.Add(Me.setIEWarnSecure)
        Me.internetNpiePanel.Controls.Add(Me.Label20)
        Me.internetNpiePanel.Controls.Add(Me.Label19)
        Me.internetNpiePanel.Controls.Add(Me.setPiePage)
        Me.internetNpiePanel.Enabled = False
        Me.internetNpiePanel.Location = New System.Drawing.Point(17, 395)
        Me.internetNpiePanel.Name = "internetNpiePanel"
        Me.internetNpiePanel.Size = New System.Drawing.Size(95, 74)
        Me.internetNpiePanel.TabIndex = 10
        Me.internetNpiePanel.Tag = "Internet"
        '
        'pieWarning
        '
        Me.pieWarning.AutoSize = True
        Me.pieWarning.ForeColor = System.Drawing.Color.Red
        Me.pieWarning.Location = New System.Drawing.Point(43, 247)
        Me.pieWarning.Name = "pieWarning"
        Me.pieWarning.Size = New System.Drawing.Size(424, 30)
        Me.pieWarning.TabIndex = 18
        Me.pieWarning.Text = "Changing these folders has been known to cause issues " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with PIE if changed " & _
            "to a storage card. Check here if you havn't had problems before."
        Me.pieWarning.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(42, 338)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 13)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "History:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(42, 313)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Cookies:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(42, 285)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Cache:"
        '
        'pieHistory
        '
        Me.pieHistory.Enabled = False
        Me.pieHistory.Location = New System.Drawing.Point(99, 334)
        Me.pieHistory.Name = "pieHistory"
        Me.pieHistory.Size = New System.Drawing.Size(204, 20)
        Me.pieHistory.TabIndex = 14
        Me.pieHistory.Text = "\Windows\Profiles\guest\History"
        '
        'pieCookies
        '
        Me.pieCookies.Enabled = False
        Me.pieCookies.Location = New System.Drawing.Point(99, 308)
        Me.pieCookies.Name = "pieCookies"
        Me.pieCookies.Size = New System.Drawing.Size(204, 20)
        Me.pieCookies.TabIndex = 13
        Me.pieCookies.Text = "\Windows\Profiles\guest\Cookies"
        '
        'pieCache
        '
        Me.pieCache.Enabled = False
        Me.pieCache.Location = New System.Drawing.Point(98, 282)
        Me.pieCache.Name = "pieCache"
        Me.pieCache.Size = New System.Drawing.Size(204, 20)
        Me.pieCache.TabIndex = 12
        Me.pieCache.Text = "\Windows\Profiles\guest\Temporary Internet Files"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(42, 223)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 13)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Max Requests:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(42, 197)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(92, 13)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "Max Connections:"
        '
        'setPIECookies
        '
        Me.setPIECookies.AutoSize = True
        Me.setPIECookies.Checked = True
        Me.setPIECookies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setPIECookies.Location = New System.Drawing.Point(43, 168)
        Me.setPIECookies.Name = "setPIECookies"
        Me.setPIECookies.Size = New System.Drawing.Size(92, 17)
        Me.setPIECookies.TabIndex = 9
        Me.setPIECookies.Text = "Allow Cookies"
        Me.setPIECookies.UseVisualStyleBackColor = True
        '
        'setPIERequests
        '
        Me.setPIERequests.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setPIERequests.FormattingEnabled = True
        Me.setPIERequests.Items.AddRange(New Object() {"2", "4", "6", "8", "10", "12", "14", "16", "18", "20", "24"})
        Me.setPIERequests.Location = New System.Drawing.Point(141, 220)
        Me.setPIERequests.Name = "setPIERequests"
        Me.setPIERequests.Size = New System.Drawing.Size(59, 21)
        Me.setPIERequests.TabIndex = 8
        '
        'setPIEConnections
        '
        Me.setPIEConnections.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setPIEConnections.FormattingEnabled = True
        Me.setPIEConnections.Items.AddRange(New Object() {"2", "4", "6", "8", "10", "12", "14", "16", "18", "20", "24"})
        Me.setPIEConnections.Location = New System.Drawing.Point(141, 193)
        Me.setPIEConnections.Name = "setPIEConnections"
        Me.setPIEConnections.Size = New System.Drawing.Size(59, 21)
        Me.setPIEConnections.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(40, 107)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "History:"
        '
        'setHistoryDays
        '
        Me.setHistoryDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setHistoryDays.FormattingEnabled = True
        Me.setHistoryDays.Location = New System.Drawing.Point(102, 104)
        Me.setHistoryDays.Name = "setHistoryDays"
        Me.setHistoryDays.Size = New System.Drawing.Size(66, 21)
        Me.setHistoryDays.TabIndex = 5
        '
        'setIEWarn
        '
        Me.setIEWarn.AutoSize = True
        Me.setIEWarn.Checked = True
        Me.setIEWarn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setIEWarn.Location = New System.Drawing.Point(43, 149)
        Me.setIEWarn.Name = "setIEWarn"
        Me.setIEWarn.Size = New System.Drawing.Size(285, 17)
        Me.setIEWarn.TabIndex = 4
        Me.setIEWarn.Text = "Warn when content is blocked due to security settings."
        Me.setIEWarn.UseVisualStyleBackColor = True
        '
        'setIEWarnSecure
        '
        Me.setIEWarnSecure.AutoSize = True
        Me.setIEWarnSecure.Checked = True
        Me.setIEWarnSecure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setIEWarnSecure.Location = New System.Drawing.Point(43, 129)
        Me.setIEWarnSecure.Name = "setIEWarnSecure"
        Me.setIEWarnSecure.Size = New System.Drawing.Size(263, 17)
        Me.setIEWarnSecure.TabIndex = 3
        Me.setIEWarnSecure.Text = "Warn when changing to a page that is not secure."
        Me.setIEWarnSecure.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(29, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "PIE:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(40, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Homepage:"
        '
        'setPiePage
        '
        Me.setPiePage.Location = New System.Drawing.Point(102, 78)
        Me.setPiePage.Name = "setPiePage"
        Me.setPiePage.Size = New System.Drawing.Size(204, 20)
        Me.setPiePage.TabIndex = 0
        Me.setPiePage.Text = "http://ppcgeeks.com/index.php?s=mobile"
        '
        'buttonPanel
        '
        Me.buttonPanel.AutoScroll = True
        Me.buttonPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.buttonPanel.Controls.Add(Me.lkey)
        Me.buttonPanel.Controls.Add(Me.rkey)
        Me.buttonPanel.Controls.Add(Me.Label9)
        Me.buttonPanel.Controls.Add(Me.Label48)
        Me.buttonPanel.Controls.Add(Me.Label47)
        Me.buttonPanel.Controls.Add(Me.setSKRightFunction)
        Me.buttonPanel.Controls.Add(Me.setSKLeftFunction)
        Me.buttonPanel.Controls.Add(Me.setSKRightName)
        Me.buttonPanel.Controls.Add(Me.setSKLeftName)
        Me.buttonPanel.Controls.Add(Me.Label46)
        Me.buttonPanel.Controls.Add(Me.Label45)
        Me.buttonPanel.Controls.Add(Me.assignButton)
        Me.buttonPanel.Controls.Add(Me.assignText)
        Me.buttonPanel.Controls.Add(Me.buttonList)
        Me.buttonPanel.Enabled = False
        Me.buttonPanel.Location = New System.Drawing.Point(14, 182)
        Me.buttonPanel.Name = "buttonPanel"
        Me.buttonPanel.Size = New System.Drawing.Size(97, 62)
        Me.buttonPanel.TabIndex = 6
        Me.buttonPanel.Tag = "Buttons"
        '
        'lkey
        '
        Me.lkey.AutoSize = True
        Me.lkey.Location = New System.Drawing.Point(28, 330)
        Me.lkey.Name = "lkey"
        Me.lkey.Size = New System.Drawing.Size(15, 14)
        Me.lkey.TabIndex = 13
        Me.lkey.UseVisualStyleBackColor = True
        '
        'rkey
        '
        Me.rkey.AutoSize = True
        Me.rkey.Location = New System.Drawing.Point(28, 359)
        Me.rkey.Name = "rkey"
        Me.rkey.Size = New System.Drawing.Size(15, 14)
        Me.rkey.TabIndex = 12
        Me.rkey.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(34, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(323, 52)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Check the keys you wish to change." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All others will remain at kitchen defaults." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Also remember to provide the full path to the exe or lnk." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The default functions li" & _
            "sted are just for show."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(44, 357)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(35, 13)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Right:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(44, 330)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(28, 13)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "Left:"
        '
        'setSKRightFunction
        '
        Me.setSKRightFunction.Enabled = False
        Me.setSKRightFunction.Location = New System.Drawing.Point(171, 354)
        Me.setSKRightFunction.Name = "setSKRightFunction"
        Me.setSKRightFunction.Size = New System.Drawing.Size(210, 20)
        Me.setSKRightFunction.TabIndex = 8
        Me.setSKRightFunction.Text = "\Windows\Start Menu\Programs\Contacts.lnk"
        '
        'setSKLeftFunction
        '
        Me.setSKLeftFunction.Enabled = False
        Me.setSKLeftFunction.Location = New System.Drawing.Point(171, 327)
        Me.setSKLeftFunction.Name = "setSKLeftFunction"
        Me.setSKLeftFunction.Size = New System.Drawing.Size(210, 20)
        Me.setSKLeftFunction.TabIndex = 7
        Me.setSKLeftFunction.Text = "\Windows\Start Menu\Programs\Calendar.lnk"
        '
        'setSKRightName
        '
        Me.setSKRightName.Enabled = False
        Me.setSKRightName.Location = New System.Drawing.Point(81, 354)
        Me.setSKRightName.Name = "setSKRightName"
        Me.setSKRightName.Size = New System.Drawing.Size(84, 20)
        Me.setSKRightName.TabIndex = 6
        Me.setSKRightName.Text = "Contacts"
        '
        'setSKLeftName
        '
        Me.setSKLeftName.Enabled = False
        Me.setSKLeftName.Location = New System.Drawing.Point(81, 327)
        Me.setSKLeftName.Name = "setSKLeftName"
        Me.setSKLeftName.Size = New System.Drawing.Size(84, 20)
        Me.setSKLeftName.TabIndex = 5
        Me.setSKLeftName.Text = "Calendar"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(21, 311)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Softkeys:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(18, 90)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Hardbuttons:"
        '
        'assignButton
        '
        Me.assignButton.Enabled = False
        Me.assignButton.Location = New System.Drawing.Point(288, 265)
        Me.assignButton.Name = "assignButton"
        Me.assignButton.Size = New System.Drawing.Size(103, 23)
        Me.assignButton.TabIndex = 2
        Me.assignButton.Text = "Assign Function"
        Me.assignButton.UseVisualStyleBackColor = True
        '
        'assignText
        '
        Me.assignText.Enabled = False
        Me.assignText.Location = New System.Drawing.Point(37, 267)
        Me.assignText.Name = "assignText"
        Me.assignText.Size = New System.Drawing.Size(247, 20)
        Me.assignText.TabIndex = 1
        '
        'buttonList
        '
        Me.buttonList.CheckBoxes = True
        Me.buttonList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.buttonList.FullRowSelect = True
        ListViewItem38.StateImageIndex = 0
        ListViewItem39.StateImageIndex = 0
        ListViewItem40.StateImageIndex = 0
        ListViewItem41.StateImageIndex = 0
        ListViewItem42.StateImageIndex = 0
        ListViewItem43.StateImageIndex = 0
        ListViewItem44.StateImageIndex = 0
        Me.buttonList.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41, ListViewItem42, ListViewItem43, ListViewItem44})
        Me.buttonList.Location = New System.Drawing.Point(37, 106)
        Me.buttonList.Name = "buttonList"
        Me.buttonList.Size = New System.Drawing.Size(358, 152)
        Me.buttonList.TabIndex = 0
        Me.buttonList.UseCompatibleStateImageBehavior = False
        Me.buttonList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Button"
        Me.ColumnHeader2.Width = 126
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Function"
        Me.ColumnHeader3.Width = 218
        '
        'regPanel
        '
        Me.regPanel.AutoScroll = True
        Me.regPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.regPanel.Controls.Add(Me.label100)
        Me.regPanel.Controls.Add(Me.regBox)
        Me.regPanel.Enabled = False
        Me.regPanel.Location = New System.Drawing.Point(271, 144)
        Me.regPanel.Name = "regPanel"
        Me.regPanel.Size = New System.Drawing.Size(134, 91)
        Me.regPanel.TabIndex = 17
        Me.regPanel.Tag = "RegEntries"
        '
        'label100
        '
        Me.label100.AutoSize = True
        Me.label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label100.Location = New System.Drawing.Point(24, 15)
        Me.label100.Name = "label100"
        Me.label100.Size = New System.Drawing.Size(293, 39)
        Me.label100.TabIndex = 1
        Me.label100.Text = "Any additional registry entries may be pasted here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "They will be appended to th" & _
            "e end of the rgu file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Drag n' Drop of rgu and reg files is suppo" & _
            "rted."
        '
        'regBox
        '
        Me.regBox.AllowDrop = True
        Me.regBox.Location = New System.Drawing.Point(21, 68)
        Me.regBox.Multiline = True
        Me.regBox.Name = "regBox"
        Me.regBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.regBox.Size = New System.Drawing.Size(440, 400)
        Me.regBox.TabIndex = 0
        Me.regBox.WordWrap = False
        '
        'BTnBeamPanel
        '
        Me.BTnBeamPanel.AutoScroll = True
        Me.BTnBeamPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.BTnBeamPanel.Controls.Add(Me.setBTJointStereo)
        Me.BTnBeamPanel.Controls.Add(Me.setBTVisible)
        Me.BTnBeamPanel.Controls.Add(Me.Label14)
        Me.BTnBeamPanel.Controls.Add(Me.setAcceptBeams)
        Me.BTnBeamPanel.Controls.Add(Me.setBTbitPool)
        Me.BTnBeamPanel.Controls.Add(Me.Label13)
        Me.BTnBeamPanel.Controls.Add(Me.Label12)
        Me.BTnBeamPanel.Controls.Add(Me.setBTHardReset)
        Me.BTnBeamPanel.Enabled = False
        Me.BTnBeamPanel.Location = New System.Drawing.Point(146, 108)
        Me.BTnBeamPanel.Name = "BTnBeamPanel"
        Me.BTnBeamPanel.Size = New System.Drawing.Size(98, 74)
        Me.BTnBeamPanel.TabIndex = 7
        Me.BTnBeamPanel.Tag = "BTnBeam"
        '
        'setBTJointStereo
        '
        Me.setBTJointStereo.AutoSize = True
        Me.setBTJointStereo.Checked = True
        Me.setBTJointStereo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.setBTJointStereo.Location = New System.Drawing.Point(46, 108)
        Me.setBTJointStereo.Name = "setBTJointStereo"
        Me.setBTJointStereo.Size = New System.Drawing.Size(82, 17)
        Me.setBTJointStereo.TabIndex = 7
        Me.setBTJointStereo.Text = "Joint Stereo"
        Me.setBTJointStereo.UseVisualStyleBackColor = True
        '
        'setBTVisible
        '
        Me.setBTVisible.AutoSize = True
        Me.setBTVisible.Enabled = False
        Me.setBTVisible.Location = New System.Drawing.Point(61, 85)
        Me.setBTVisible.Name = "setBTVisible"
        Me.setBTVisible.Size = New System.Drawing.Size(143, 17)
        Me.setBTVisible.TabIndex = 6
        Me.setBTVisible.Text = "Visible To Other Devices"
        Me.setBTVisible.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(43, 133)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "A2DP Bitpool:"
        '
        'setAcceptBeams
        '
        Me.setAcceptBeams.AutoSize = True
        Me.setAcceptBeams.Location = New System.Drawing.Point(47, 180)
        Me.setAcceptBeams.Name = "setAcceptBeams"
        Me.setAcceptBeams.Size = New System.Drawing.Size(109, 17)
        Me.setAcceptBeams.TabIndex = 4
        Me.setAcceptBeams.Text = "Accept All Beams"
        Me.setAcceptBeams.UseVisualStyleBackColor = True
        '
        'setBTbitPool
        '
        Me.setBTbitPool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.setBTbitPool.FormattingEnabled = True
        Me.setBTbitPool.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.setBTbitPool.Location = New System.Drawing.Point(122, 130)
        Me.setBTbitPool.Name = "setBTbitPool"
        Me.setBTbitPool.Size = New System.Drawing.Size(42, 21)
        Me.setBTbitPool.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(23, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Beam:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Bluetooth:"
        '
        'setBTHardReset
        '
        Me.setBTHardReset.AutoSize = True
        Me.setBTHardReset.Location = New System.Drawing.Point(46, 63)
        Me.setBTHardReset.Name = "setBTHardReset"
        Me.setBTHardReset.Size = New System.Drawing.Size(122, 17)
        Me.setBTHardReset.TabIndex = 0
        Me.setBTHardReset.Text = "On After Hard-Reset"
        Me.setBTHardReset.UseVisualStyleBackColor = True
        '
        'AutoPanel
        '
        Me.AutoPanel.AutoScroll = True
        Me.AutoPanel.AutoScrollMargin = New System.Drawing.Size(50, 20)
        Me.AutoPanel.Controls.Add(Me.Label6)
        Me.AutoPanel.Controls.Add(Me.Label5)
        Me.AutoPanel.Controls.Add(Me.Label4)
        Me.AutoPanel.Controls.Add(Me.setAutoRunCfg)
        Me.AutoPanel.Controls.Add(Me.setAutoRunExe)
        Me.AutoPanel.Controls.Add(Me.Label3)
        Me.AutoPanel.Controls.Add(Me.ConfigTxt)
        Me.AutoPanel.Enabled = False
        Me.AutoPanel.Location = New System.Drawing.Point(9, 9)
        Me.AutoPanel.Name = "AutoPanel"
        Me.AutoPanel.Size = New System.Drawing.Size(103, 75)
        Me.AutoPanel.TabIndex = 1
        Me.AutoPanel.Tag = "Autorun"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(353, 26)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "If you want to use your own Autorun and cab customizations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you can create the config.txt an" & _
            "d define the directories here."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 415)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Full Path To Config.txt:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Full Path To Autorun:"
        '
        'setAutoRunCfg
        '
        Me.setAutoRunCfg.Location = New System.Drawing.Point(135, 407)
        Me.setAutoRunCfg.Name = "setAutoRunCfg"
        Me.setAutoRunCfg.Size = New System.Drawing.Size(288, 20)
        Me.setAutoRunCfg.TabIndex = 4
        Me.setAutoRunCfg.Text = "\Windows\Config.txt"
        '
        'setAutoRunExe
        '
        Me.setAutoRunExe.Location = New System.Drawing.Point(135, 381)
        Me.setAutoRunExe.Name = "setAutoRunExe"
        Me.setAutoRunExe.Size = New System.Drawing.Size(288, 20)
        Me.setAutoRunExe.TabIndex = 3
        Me.setAutoRunExe.Text = "\Windows\Autorun.exe"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Config:"
        '
        'ConfigTxt
        '
        Me.ConfigTxt.Location = New System.Drawing.Point(15, 104)
        Me.ConfigTxt.Multiline = True
        Me.ConfigTxt.Name = "ConfigTxt"
        Me.ConfigTxt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ConfigTxt.Size = New System.Drawing.Size(408, 271)
        Me.ConfigTxt.TabIndex = 0
        Me.ConfigTxt.WordWrap = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 581)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Personal OEMizer"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.phoneNdataPanel.ResumeLayout(False)
        Me.phoneNdataPanel.PerformLayout()
        Me.filesPanel.ResumeLayout(False)
        Me.filesPanel.PerformLayout()
        Me.messagePanel.ResumeLayout(False)
        Me.messagePanel.PerformLayout()
        Me.provxmlPanel.ResumeLayout(False)
        Me.provxmlPanel.PerformLayout()
        Me.SoundNnotifyPanel.ResumeLayout(False)
        Me.SoundNnotifyPanel.PerformLayout()
        Me.exchangePanel.ResumeLayout(False)
        Me.exchangePanel.PerformLayout()
        Me.Pop3Panel.ResumeLayout(False)
        Me.Pop3Panel.PerformLayout()
        Me.TodayPanel.ResumeLayout(False)
        Me.TodayPanel.PerformLayout()
        CType(Me.setTapDots, System.ComponentModel.ISupportInitialize).EndInit()
        Me.oemInfoPanel.ResumeLayout(False)
        Me.oemInfoPanel.PerformLayout()
        Me.CalibrationPanel.ResumeLayout(False)
        Me.CalibrationPanel.PerformLayout()
        Me.OwnerInfoPanel.ResumeLayout(False)
        Me.OwnerInfoPanel.PerformLayout()
        Me.powerPanel.ResumeLayout(False)
        Me.powerPanel.PerformLayout()
        CType(Me.setACBright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.setBatteryBright, System.ComponentModel.ISupportInitialize).EndInit()
        Me.internetNpiePanel.ResumeLayout(False)
        Me.internetNpiePanel.PerformLayout()
        Me.buttonPanel.ResumeLayout(False)
        Me.buttonPanel.PerformLayout()
        Me.regPanel.ResumeLayout(False)
        Me.regPanel.PerformLayout()
        Me.BTnBeamPanel.ResumeLayout(False)
        Me.BTnBeamPanel.PerformLayout()
        Me.AutoPanel.ResumeLayout(False)
        Me.AutoPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
