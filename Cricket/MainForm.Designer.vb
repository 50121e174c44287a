Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.BtnHangUp = New System.Windows.Forms.Button
        Me.BtnDial = New System.Windows.Forms.Button
        Me.BtnDialPadNo = New System.Windows.Forms.Button
        Me.ListIncomingCallIds = New System.Windows.Forms.ListBox
        Me.ListIncomingCall = New System.Windows.Forms.ListBox
        Me.CheckPlayRingTone = New System.Windows.Forms.CheckBox
        Me.BtnDialPad0 = New System.Windows.Forms.Button
        Me.BtnDialPadStar = New System.Windows.Forms.Button
        Me.BtnDialPad9 = New System.Windows.Forms.Button
        Me.BtnReject = New System.Windows.Forms.Button
        Me.BtnAccept = New System.Windows.Forms.Button
        Me.CheckSpkMute = New System.Windows.Forms.CheckBox
        Me.BtnClearLog = New System.Windows.Forms.Button
        Me.ListStatusLog = New System.Windows.Forms.ListBox
        Me.CheckMuteMic = New System.Windows.Forms.CheckBox
        Me.BtnSaveToWaveFile = New System.Windows.Forms.Button
        Me.MoreSettings = New System.Windows.Forms.GroupBox
        Me.internationalChk = New System.Windows.Forms.CheckBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.telCheck = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Ring2CheckBox = New System.Windows.Forms.CheckBox
        Me.soundCard = New System.Windows.Forms.Button
        Me.HyperCmd = New System.Windows.Forms.Button
        Me.RecordAllCalls = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.SaveSettings2 = New System.Windows.Forms.Button
        Me.loadFolder = New System.Windows.Forms.Button
        Me.filePathTxt = New System.Windows.Forms.TextBox
        Me.SliderMicVol = New System.Windows.Forms.TrackBar
        Me.CheckStartRecording = New System.Windows.Forms.CheckBox
        Me.MicProgBar = New System.Windows.Forms.ProgressBar
        Me.SpkProgBar = New System.Windows.Forms.ProgressBar
        Me.SliderSpkVol = New System.Windows.Forms.TrackBar
        Me.CheckBoxDC = New System.Windows.Forms.CheckBox
        Me.CheckForceInbandDTMF = New System.Windows.Forms.CheckBox
        Me.CheckDisturb = New System.Windows.Forms.CheckBox
        Me.CheckPlayDialTone = New System.Windows.Forms.CheckBox
        Me.CheckMuteLineMIC = New System.Windows.Forms.CheckBox
        Me.CheckMuteLineSPK = New System.Windows.Forms.CheckBox
        Me.BtnResetRecordingBuffer = New System.Windows.Forms.Button
        Me.EditSaveFileName = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CIDPhone = New System.Windows.Forms.TextBox
        Me.ComboConsultLineB = New System.Windows.Forms.ComboBox
        Me.ComboConsultLineA = New System.Windows.Forms.ComboBox
        Me.multiCallChk = New System.Windows.Forms.CheckBox
        Me.LMPanel = New System.Windows.Forms.Panel
        Me.AWSCheckBox = New System.Windows.Forms.CheckBox
        Me.AppTextBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.progCombo = New System.Windows.Forms.ComboBox
        Me.LMPass = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.LMWGroup = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.LMUser = New System.Windows.Forms.TextBox
        Me.EditAccountAuthPassword = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cusNumber = New System.Windows.Forms.TextBox
        Me.updateSoftware = New System.Windows.Forms.Button
        Me.EditAccountDisplayName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.BtnOnline = New System.Windows.Forms.Button
        Me.ListLines = New System.Windows.Forms.ListBox
        Me.EditAccountSIPProxy = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.EditAccountAuthLogin = New System.Windows.Forms.TextBox
        Me.EditAccountDomain = New System.Windows.Forms.TextBox
        Me.EditAccountUserName = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckCaptureSoundDevice = New System.Windows.Forms.CheckBox
        Me.EditTotalLine = New System.Windows.Forms.TextBox
        Me.CheckRegisterToProxy = New System.Windows.Forms.CheckBox
        Me.ComboAudioIn = New System.Windows.Forms.ComboBox
        Me.ComboAudioOut = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BtnDialPad8 = New System.Windows.Forms.Button
        Me.BtnDialPad7 = New System.Windows.Forms.Button
        Me.BtnDialPad6 = New System.Windows.Forms.Button
        Me.BtnDialPad5 = New System.Windows.Forms.Button
        Me.BtnDialPad4 = New System.Windows.Forms.Button
        Me.BtnDialPad3 = New System.Windows.Forms.Button
        Me.BtnDialPad2 = New System.Windows.Forms.Button
        Me.BtnDialPad1 = New System.Windows.Forms.Button
        Me.EditPhoneNo = New System.Windows.Forms.TextBox
        Me.BtnPlayPause = New System.Windows.Forms.Button
        Me.BtnPlayStop = New System.Windows.Forms.Button
        Me.BtnPlayForward = New System.Windows.Forms.Button
        Me.BtnPlayRewind = New System.Windows.Forms.Button
        Me.BtnStartPlay = New System.Windows.Forms.Button
        Me.EditPlayFileName = New System.Windows.Forms.TextBox
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.BtnSetPlayFile = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckPlayListen = New System.Windows.Forms.CheckBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.CheckAGC = New System.Windows.Forms.CheckBox
        Me.CheckMicBoost = New System.Windows.Forms.CheckBox
        Me.CheckEchoCancel = New System.Windows.Forms.CheckBox
        Me.CheckG711A = New System.Windows.Forms.CheckBox
        Me.CheckiLBC = New System.Windows.Forms.CheckBox
        Me.CheckGSM610 = New System.Windows.Forms.CheckBox
        Me.TimerTick = New System.Windows.Forms.Timer(Me.components)
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.CheckG729 = New System.Windows.Forms.CheckBox
        Me.CheckG711U = New System.Windows.Forms.CheckBox
        Me.Frame15 = New System.Windows.Forms.GroupBox
        Me.ComboMyChatStatus = New System.Windows.Forms.ComboBox
        Me.BtnAddChatContact = New System.Windows.Forms.Button
        Me.BtnRemoveChatContact = New System.Windows.Forms.Button
        Me.EditChatContact = New System.Windows.Forms.TextBox
        Me.ListChatContact = New System.Windows.Forms.ListBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Frame14 = New System.Windows.Forms.GroupBox
        Me.EditSendChatMsg = New System.Windows.Forms.TextBox
        Me.EditSendChatUserName = New System.Windows.Forms.TextBox
        Me.BtnSendChatMsg = New System.Windows.Forms.Button
        Me.ListChatMsg = New System.Windows.Forms.ListBox
        Me.LabelChatTyping = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Frame16 = New System.Windows.Forms.GroupBox
        Me.CheckAllowSpeakConf = New System.Windows.Forms.CheckBox
        Me.CheckAllowListenConf = New System.Windows.Forms.CheckBox
        Me.CheckStartConf = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckForwardCall = New System.Windows.Forms.CheckBox
        Me.EditForwardCallPhoneNo = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnCopy = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.clipboard = New System.Windows.Forms.Timer(Me.components)
        Me.BtnHold = New System.Windows.Forms.Button
        Me.BtnUnHold = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.StartUpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SettingsClick = New System.Windows.Forms.Button
        Me.TransferPush = New System.Windows.Forms.Button
        Me.ClickCheck = New System.Windows.Forms.CheckBox
        Me.Statustxt = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.GetVoiceMail = New System.Windows.Forms.Button
        Me.RedialClick = New System.Windows.Forms.Button
        Me.timetick = New System.Windows.Forms.Timer(Me.components)
        Me.dateLab = New System.Windows.Forms.Label
        Me.calllenLab = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MorePanel = New System.Windows.Forms.Panel
        Me.CustomCmd = New System.Windows.Forms.Button
        Me.helpCmd = New System.Windows.Forms.Button
        Me.PlayFolderClick = New System.Windows.Forms.Button
        Me.CallLogOut = New System.Windows.Forms.Button
        Me.Less1Click = New System.Windows.Forms.Button
        Me.recordClick = New System.Windows.Forms.Button
        Me.TransferPanel = New System.Windows.Forms.Panel
        Me.editTranfer = New System.Windows.Forms.Button
        Me.popRecCmd = New System.Windows.Forms.Button
        Me.HangUpTran1 = New System.Windows.Forms.Button
        Me.HangupLine2 = New System.Windows.Forms.Button
        Me.CloseTranPan = New System.Windows.Forms.Button
        Me.CallTranClick = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.BtnTransferCall = New System.Windows.Forms.Button
        Me.EditTransferPhoneNo = New System.Windows.Forms.TextBox
        Me.BtnConsultTransfer = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.RejectClick = New System.Windows.Forms.Button
        Me.PhoneNumTxT = New System.Windows.Forms.TextBox
        Me.PopUrlClick = New System.Windows.Forms.Button
        Me.AnswerTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PamRecStart = New System.Windows.Forms.Button
        Me.Pam1Click = New System.Windows.Forms.Button
        Me.PamLisClick = New System.Windows.Forms.Button
        Me.PamLisClick4 = New System.Windows.Forms.Button
        Me.PamLisClick3 = New System.Windows.Forms.Button
        Me.PamLisClick2 = New System.Windows.Forms.Button
        Me.PamLisClick1 = New System.Windows.Forms.Button
        Me.showLis = New System.Windows.Forms.Button
        Me.phoneListShow = New System.Windows.Forms.Button
        Me.LogPanel = New System.Windows.Forms.Panel
        Me.WavLabel = New System.Windows.Forms.Label
        Me.startRecorder = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.messagePush = New System.Windows.Forms.Button
        Me.loadBook = New System.Windows.Forms.Button
        Me.dateTxT = New System.Windows.Forms.TextBox
        Me.dayTxT = New System.Windows.Forms.TextBox
        Me.milTxT = New System.Windows.Forms.TextBox
        Me.callt = New System.Windows.Forms.TextBox
        Me.log1txt = New System.Windows.Forms.TextBox
        Me.log2txt = New System.Windows.Forms.TextBox
        Me.loadLogsCmd = New System.Windows.Forms.Button
        Me.loadTodayLog = New System.Windows.Forms.Button
        Me.Pam2Click = New System.Windows.Forms.Button
        Me.Pam3Click = New System.Windows.Forms.Button
        Me.Pam4Click = New System.Windows.Forms.Button
        Me.Pam5Click = New System.Windows.Forms.Button
        Me.LisPanel = New System.Windows.Forms.Panel
        Me.BadRegLabel = New System.Windows.Forms.Label
        Me.missedCallLabel = New System.Windows.Forms.Label
        Me.lisCallTxT = New System.Windows.Forms.Label
        Me.cidLine2 = New System.Windows.Forms.TextBox
        Me.SettingsPanel = New System.Windows.Forms.Panel
        Me.ExtPwTxT = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.portLabel = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.cidMulti = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.byteTxT = New System.Windows.Forms.TextBox
        Me.websiteCmd = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.macAddressTxT = New System.Windows.Forms.TextBox
        Me.CallStateTxT = New System.Windows.Forms.TextBox
        Me.cidLine1 = New System.Windows.Forms.TextBox
        Me.cidLogNum1 = New System.Windows.Forms.TextBox
        Me.cidLogNum2 = New System.Windows.Forms.TextBox
        Me.callt1 = New System.Windows.Forms.TextBox
        Me.clearLineTimer = New System.Windows.Forms.Timer(Me.components)
        Me.calllenLab1 = New System.Windows.Forms.Label
        Me.CIDNameLab = New System.Windows.Forms.Label
        Me.clearNumber = New System.Windows.Forms.Button
        Me.clearNumber1 = New System.Windows.Forms.Button
        Me.recordNameTxT = New System.Windows.Forms.TextBox
        Me.EditSaveFileName1 = New System.Windows.Forms.TextBox
        Me.wavTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LMtimer = New System.Windows.Forms.Timer(Me.components)
        Me.clearstat = New System.Windows.Forms.Timer(Me.components)
        Me.statlb = New System.Windows.Forms.Label
        Me.VaxSIPUserAgentOCX = New AxVAXSIPUSERAGENTOCXLib.AxVaxSIPUserAgentOCX
        Me.clickcalltimer = New System.Windows.Forms.Timer(Me.components)
        Me.HidePanel = New System.Windows.Forms.Panel
        Me.ClockLabel = New System.Windows.Forms.Label
        Me.ClockTimer = New System.Windows.Forms.Timer(Me.components)
        Me.callName = New System.Windows.Forms.TextBox
        Me.FirstStart = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CallerIDChange = New System.Windows.Forms.Timer(Me.components)
        Me.rejectCmd = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.TextCmd = New System.Windows.Forms.Button
        Me.mediaLB = New System.Windows.Forms.Label
        Me.lisLb = New System.Windows.Forms.Label
        Me.pamLb = New System.Windows.Forms.Label
        Me.MoreSettings.SuspendLayout()
        CType(Me.SliderMicVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderSpkVol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LMPanel.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame15.SuspendLayout()
        Me.Frame14.SuspendLayout()
        Me.Frame16.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MorePanel.SuspendLayout()
        Me.TransferPanel.SuspendLayout()
        Me.LogPanel.SuspendLayout()
        Me.LisPanel.SuspendLayout()
        Me.SettingsPanel.SuspendLayout()
        CType(Me.VaxSIPUserAgentOCX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnHangUp
        '
        Me.BtnHangUp.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHangUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHangUp.FlatAppearance.BorderSize = 0
        Me.BtnHangUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHangUp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHangUp.ForeColor = System.Drawing.Color.Transparent
        Me.BtnHangUp.Image = CType(resources.GetObject("BtnHangUp.Image"), System.Drawing.Image)
        Me.BtnHangUp.Location = New System.Drawing.Point(79, 71)
        Me.BtnHangUp.Name = "BtnHangUp"
        Me.BtnHangUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnHangUp.Size = New System.Drawing.Size(101, 49)
        Me.BtnHangUp.TabIndex = 17
        Me.BtnHangUp.UseVisualStyleBackColor = False
        Me.BtnHangUp.Visible = False
        '
        'BtnDial
        '
        Me.BtnDial.BackColor = System.Drawing.Color.Transparent
        Me.BtnDial.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDial.FlatAppearance.BorderSize = 0
        Me.BtnDial.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDial.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDial.ForeColor = System.Drawing.Color.Transparent
        Me.BtnDial.Location = New System.Drawing.Point(87, 75)
        Me.BtnDial.Name = "BtnDial"
        Me.BtnDial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDial.Size = New System.Drawing.Size(88, 45)
        Me.BtnDial.TabIndex = 16
        Me.BtnDial.Text = "   "
        Me.BtnDial.UseVisualStyleBackColor = False
        '
        'BtnDialPadNo
        '
        Me.BtnDialPadNo.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPadNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPadNo.FlatAppearance.BorderSize = 0
        Me.BtnDialPadNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPadNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPadNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPadNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPadNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPadNo.Location = New System.Drawing.Point(212, 270)
        Me.BtnDialPadNo.Name = "BtnDialPadNo"
        Me.BtnDialPadNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPadNo.Size = New System.Drawing.Size(26, 19)
        Me.BtnDialPadNo.TabIndex = 14
        Me.BtnDialPadNo.Text = "   "
        Me.BtnDialPadNo.UseVisualStyleBackColor = False
        '
        'ListIncomingCallIds
        '
        Me.ListIncomingCallIds.BackColor = System.Drawing.SystemColors.Window
        Me.ListIncomingCallIds.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListIncomingCallIds.Enabled = False
        Me.ListIncomingCallIds.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListIncomingCallIds.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListIncomingCallIds.Location = New System.Drawing.Point(893, 600)
        Me.ListIncomingCallIds.Name = "ListIncomingCallIds"
        Me.ListIncomingCallIds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListIncomingCallIds.Size = New System.Drawing.Size(86, 30)
        Me.ListIncomingCallIds.TabIndex = 71
        '
        'ListIncomingCall
        '
        Me.ListIncomingCall.BackColor = System.Drawing.SystemColors.Window
        Me.ListIncomingCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListIncomingCall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListIncomingCall.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListIncomingCall.Location = New System.Drawing.Point(748, 565)
        Me.ListIncomingCall.Name = "ListIncomingCall"
        Me.ListIncomingCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListIncomingCall.Size = New System.Drawing.Size(72, 30)
        Me.ListIncomingCall.TabIndex = 0
        Me.ListIncomingCall.Visible = False
        '
        'CheckPlayRingTone
        '
        Me.CheckPlayRingTone.BackColor = System.Drawing.SystemColors.Control
        Me.CheckPlayRingTone.Checked = True
        Me.CheckPlayRingTone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPlayRingTone.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckPlayRingTone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPlayRingTone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckPlayRingTone.Location = New System.Drawing.Point(1108, 651)
        Me.CheckPlayRingTone.Name = "CheckPlayRingTone"
        Me.CheckPlayRingTone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckPlayRingTone.Size = New System.Drawing.Size(102, 17)
        Me.CheckPlayRingTone.TabIndex = 1
        Me.CheckPlayRingTone.Text = "Play ringtone"
        Me.CheckPlayRingTone.UseVisualStyleBackColor = False
        '
        'BtnDialPad0
        '
        Me.BtnDialPad0.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad0.FlatAppearance.BorderSize = 0
        Me.BtnDialPad0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad0.Location = New System.Drawing.Point(95, 272)
        Me.BtnDialPad0.Name = "BtnDialPad0"
        Me.BtnDialPad0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad0.Size = New System.Drawing.Size(32, 26)
        Me.BtnDialPad0.TabIndex = 13
        Me.BtnDialPad0.Text = "   "
        Me.BtnDialPad0.UseVisualStyleBackColor = False
        '
        'BtnDialPadStar
        '
        Me.BtnDialPadStar.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPadStar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPadStar.FlatAppearance.BorderSize = 0
        Me.BtnDialPadStar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPadStar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPadStar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPadStar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPadStar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPadStar.Location = New System.Drawing.Point(20, 271)
        Me.BtnDialPadStar.Name = "BtnDialPadStar"
        Me.BtnDialPadStar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPadStar.Size = New System.Drawing.Size(18, 22)
        Me.BtnDialPadStar.TabIndex = 12
        Me.BtnDialPadStar.Text = "   "
        Me.BtnDialPadStar.UseVisualStyleBackColor = False
        '
        'BtnDialPad9
        '
        Me.BtnDialPad9.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad9.FlatAppearance.BorderSize = 0
        Me.BtnDialPad9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad9.Location = New System.Drawing.Point(175, 234)
        Me.BtnDialPad9.Name = "BtnDialPad9"
        Me.BtnDialPad9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad9.Size = New System.Drawing.Size(54, 29)
        Me.BtnDialPad9.TabIndex = 11
        Me.BtnDialPad9.Text = "   "
        Me.BtnDialPad9.UseVisualStyleBackColor = False
        '
        'BtnReject
        '
        Me.BtnReject.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReject.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReject.Location = New System.Drawing.Point(383, 605)
        Me.BtnReject.Name = "BtnReject"
        Me.BtnReject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnReject.Size = New System.Drawing.Size(59, 32)
        Me.BtnReject.TabIndex = 3
        Me.BtnReject.Text = "Reject"
        Me.BtnReject.UseVisualStyleBackColor = False
        '
        'BtnAccept
        '
        Me.BtnAccept.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAccept.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAccept.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAccept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAccept.Location = New System.Drawing.Point(382, 643)
        Me.BtnAccept.Name = "BtnAccept"
        Me.BtnAccept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAccept.Size = New System.Drawing.Size(58, 32)
        Me.BtnAccept.TabIndex = 2
        Me.BtnAccept.Text = "Accept"
        Me.BtnAccept.UseVisualStyleBackColor = False
        '
        'CheckSpkMute
        '
        Me.CheckSpkMute.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSpkMute.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckSpkMute.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSpkMute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckSpkMute.Location = New System.Drawing.Point(162, 77)
        Me.CheckSpkMute.Name = "CheckSpkMute"
        Me.CheckSpkMute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckSpkMute.Size = New System.Drawing.Size(92, 19)
        Me.CheckSpkMute.TabIndex = 0
        Me.CheckSpkMute.Text = "Mute Speaker"
        Me.CheckSpkMute.UseVisualStyleBackColor = False
        '
        'BtnClearLog
        '
        Me.BtnClearLog.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClearLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnClearLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearLog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnClearLog.Location = New System.Drawing.Point(146, 162)
        Me.BtnClearLog.Name = "BtnClearLog"
        Me.BtnClearLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnClearLog.Size = New System.Drawing.Size(98, 22)
        Me.BtnClearLog.TabIndex = 1
        Me.BtnClearLog.Text = "Clear Status Log"
        Me.BtnClearLog.UseVisualStyleBackColor = False
        '
        'ListStatusLog
        '
        Me.ListStatusLog.BackColor = System.Drawing.SystemColors.Window
        Me.ListStatusLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListStatusLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListStatusLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListStatusLog.Location = New System.Drawing.Point(13, 188)
        Me.ListStatusLog.Name = "ListStatusLog"
        Me.ListStatusLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListStatusLog.Size = New System.Drawing.Size(231, 147)
        Me.ListStatusLog.TabIndex = 0
        '
        'CheckMuteMic
        '
        Me.CheckMuteMic.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMuteMic.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMuteMic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMuteMic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMuteMic.Location = New System.Drawing.Point(162, 126)
        Me.CheckMuteMic.Name = "CheckMuteMic"
        Me.CheckMuteMic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMuteMic.Size = New System.Drawing.Size(75, 21)
        Me.CheckMuteMic.TabIndex = 3
        Me.CheckMuteMic.Text = "Mute Mic"
        Me.CheckMuteMic.UseVisualStyleBackColor = False
        '
        'BtnSaveToWaveFile
        '
        Me.BtnSaveToWaveFile.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSaveToWaveFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSaveToWaveFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveToWaveFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveToWaveFile.Location = New System.Drawing.Point(775, 608)
        Me.BtnSaveToWaveFile.Name = "BtnSaveToWaveFile"
        Me.BtnSaveToWaveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSaveToWaveFile.Size = New System.Drawing.Size(49, 26)
        Me.BtnSaveToWaveFile.TabIndex = 3
        Me.BtnSaveToWaveFile.Text = "Save"
        Me.BtnSaveToWaveFile.UseVisualStyleBackColor = False
        '
        'MoreSettings
        '
        Me.MoreSettings.BackColor = System.Drawing.SystemColors.Control
        Me.MoreSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MoreSettings.Controls.Add(Me.internationalChk)
        Me.MoreSettings.Controls.Add(Me.Button8)
        Me.MoreSettings.Controls.Add(Me.telCheck)
        Me.MoreSettings.Controls.Add(Me.CheckBox2)
        Me.MoreSettings.Controls.Add(Me.Ring2CheckBox)
        Me.MoreSettings.Controls.Add(Me.soundCard)
        Me.MoreSettings.Controls.Add(Me.HyperCmd)
        Me.MoreSettings.Controls.Add(Me.RecordAllCalls)
        Me.MoreSettings.Controls.Add(Me.Label17)
        Me.MoreSettings.Controls.Add(Me.SaveSettings2)
        Me.MoreSettings.Controls.Add(Me.loadFolder)
        Me.MoreSettings.Controls.Add(Me.filePathTxt)
        Me.MoreSettings.Controls.Add(Me.SliderMicVol)
        Me.MoreSettings.Controls.Add(Me.CheckStartRecording)
        Me.MoreSettings.Controls.Add(Me.MicProgBar)
        Me.MoreSettings.Controls.Add(Me.SpkProgBar)
        Me.MoreSettings.Controls.Add(Me.SliderSpkVol)
        Me.MoreSettings.Controls.Add(Me.CheckSpkMute)
        Me.MoreSettings.Controls.Add(Me.CheckMuteMic)
        Me.MoreSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MoreSettings.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoreSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MoreSettings.Location = New System.Drawing.Point(530, 1)
        Me.MoreSettings.Name = "MoreSettings"
        Me.MoreSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MoreSettings.Size = New System.Drawing.Size(258, 380)
        Me.MoreSettings.TabIndex = 26
        Me.MoreSettings.TabStop = False
        '
        'internationalChk
        '
        Me.internationalChk.BackColor = System.Drawing.SystemColors.Control
        Me.internationalChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.internationalChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.internationalChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.internationalChk.Location = New System.Drawing.Point(54, 260)
        Me.internationalChk.Name = "internationalChk"
        Me.internationalChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.internationalChk.Size = New System.Drawing.Size(125, 20)
        Me.internationalChk.TabIndex = 191
        Me.internationalChk.Text = "International Calls"
        Me.internationalChk.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Black
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(215, 281)
        Me.Button8.Name = "Button8"
        Me.Button8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button8.Size = New System.Drawing.Size(29, 22)
        Me.Button8.TabIndex = 190
        Me.Button8.Text = "N"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'telCheck
        '
        Me.telCheck.BackColor = System.Drawing.SystemColors.Control
        Me.telCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.telCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.telCheck.Location = New System.Drawing.Point(54, 195)
        Me.telCheck.Name = "telCheck"
        Me.telCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.telCheck.Size = New System.Drawing.Size(102, 23)
        Me.telCheck.TabIndex = 189
        Me.telCheck.Text = "FentaVan"
        Me.telCheck.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(41, 48)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox2.Size = New System.Drawing.Size(191, 23)
        Me.CheckBox2.TabIndex = 188
        Me.CheckBox2.Text = "Copy Phone Number to Clipboard."
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Ring2CheckBox
        '
        Me.Ring2CheckBox.BackColor = System.Drawing.SystemColors.Control
        Me.Ring2CheckBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ring2CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ring2CheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ring2CheckBox.Location = New System.Drawing.Point(54, 174)
        Me.Ring2CheckBox.Name = "Ring2CheckBox"
        Me.Ring2CheckBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ring2CheckBox.Size = New System.Drawing.Size(169, 23)
        Me.Ring2CheckBox.TabIndex = 187
        Me.Ring2CheckBox.Text = "Use Ring2 for incoming calls."
        Me.Ring2CheckBox.UseVisualStyleBackColor = False
        '
        'soundCard
        '
        Me.soundCard.BackColor = System.Drawing.Color.Transparent
        Me.soundCard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.soundCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.soundCard.FlatAppearance.BorderSize = 0
        Me.soundCard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.soundCard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.soundCard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.soundCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.soundCard.ForeColor = System.Drawing.Color.White
        Me.soundCard.Location = New System.Drawing.Point(81, 14)
        Me.soundCard.Name = "soundCard"
        Me.soundCard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.soundCard.Size = New System.Drawing.Size(98, 32)
        Me.soundCard.TabIndex = 186
        Me.soundCard.Text = "Audio Devices"
        Me.soundCard.UseVisualStyleBackColor = False
        '
        'HyperCmd
        '
        Me.HyperCmd.BackColor = System.Drawing.Color.RoyalBlue
        Me.HyperCmd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.HyperCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HyperCmd.FlatAppearance.BorderSize = 0
        Me.HyperCmd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.HyperCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.HyperCmd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HyperCmd.ForeColor = System.Drawing.Color.White
        Me.HyperCmd.Location = New System.Drawing.Point(215, 17)
        Me.HyperCmd.Name = "HyperCmd"
        Me.HyperCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HyperCmd.Size = New System.Drawing.Size(29, 22)
        Me.HyperCmd.TabIndex = 185
        Me.HyperCmd.Text = "H"
        Me.HyperCmd.UseVisualStyleBackColor = False
        '
        'RecordAllCalls
        '
        Me.RecordAllCalls.BackColor = System.Drawing.SystemColors.Control
        Me.RecordAllCalls.Cursor = System.Windows.Forms.Cursors.Default
        Me.RecordAllCalls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordAllCalls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RecordAllCalls.Location = New System.Drawing.Point(54, 237)
        Me.RecordAllCalls.Name = "RecordAllCalls"
        Me.RecordAllCalls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RecordAllCalls.Size = New System.Drawing.Size(102, 20)
        Me.RecordAllCalls.TabIndex = 169
        Me.RecordAllCalls.Text = "Record All Calls"
        Me.RecordAllCalls.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(9, 291)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(141, 15)
        Me.Label17.TabIndex = 168
        Me.Label17.Text = "Recording File Path:"
        '
        'SaveSettings2
        '
        Me.SaveSettings2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SaveSettings2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveSettings2.Location = New System.Drawing.Point(187, 339)
        Me.SaveSettings2.Name = "SaveSettings2"
        Me.SaveSettings2.Size = New System.Drawing.Size(57, 25)
        Me.SaveSettings2.TabIndex = 162
        Me.SaveSettings2.Text = "Save "
        Me.SaveSettings2.UseVisualStyleBackColor = True
        '
        'loadFolder
        '
        Me.loadFolder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.loadFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadFolder.Location = New System.Drawing.Point(9, 340)
        Me.loadFolder.Name = "loadFolder"
        Me.loadFolder.Size = New System.Drawing.Size(170, 26)
        Me.loadFolder.TabIndex = 160
        Me.loadFolder.Text = "Select Path To Save Recordings"
        Me.loadFolder.UseVisualStyleBackColor = True
        '
        'filePathTxt
        '
        Me.filePathTxt.AcceptsReturn = True
        Me.filePathTxt.BackColor = System.Drawing.SystemColors.Window
        Me.filePathTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.filePathTxt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filePathTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.filePathTxt.Location = New System.Drawing.Point(10, 309)
        Me.filePathTxt.MaxLength = 0
        Me.filePathTxt.Name = "filePathTxt"
        Me.filePathTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.filePathTxt.Size = New System.Drawing.Size(234, 21)
        Me.filePathTxt.TabIndex = 161
        '
        'SliderMicVol
        '
        Me.SliderMicVol.AutoSize = False
        Me.SliderMicVol.Location = New System.Drawing.Point(20, 126)
        Me.SliderMicVol.Name = "SliderMicVol"
        Me.SliderMicVol.Size = New System.Drawing.Size(141, 21)
        Me.SliderMicVol.TabIndex = 4
        Me.SliderMicVol.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'CheckStartRecording
        '
        Me.CheckStartRecording.BackColor = System.Drawing.SystemColors.Control
        Me.CheckStartRecording.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckStartRecording.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckStartRecording.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckStartRecording.Location = New System.Drawing.Point(54, 215)
        Me.CheckStartRecording.Name = "CheckStartRecording"
        Me.CheckStartRecording.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckStartRecording.Size = New System.Drawing.Size(101, 23)
        Me.CheckStartRecording.TabIndex = 0
        Me.CheckStartRecording.Text = "Start Recording"
        Me.CheckStartRecording.UseVisualStyleBackColor = False
        '
        'MicProgBar
        '
        Me.MicProgBar.Location = New System.Drawing.Point(42, 149)
        Me.MicProgBar.Name = "MicProgBar"
        Me.MicProgBar.Size = New System.Drawing.Size(190, 19)
        Me.MicProgBar.TabIndex = 5
        '
        'SpkProgBar
        '
        Me.SpkProgBar.Location = New System.Drawing.Point(42, 97)
        Me.SpkProgBar.Name = "SpkProgBar"
        Me.SpkProgBar.Size = New System.Drawing.Size(190, 19)
        Me.SpkProgBar.TabIndex = 2
        '
        'SliderSpkVol
        '
        Me.SliderSpkVol.AutoSize = False
        Me.SliderSpkVol.Location = New System.Drawing.Point(20, 80)
        Me.SliderSpkVol.Name = "SliderSpkVol"
        Me.SliderSpkVol.Size = New System.Drawing.Size(141, 21)
        Me.SliderSpkVol.TabIndex = 1
        Me.SliderSpkVol.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'CheckBoxDC
        '
        Me.CheckBoxDC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBoxDC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxDC.Enabled = False
        Me.CheckBoxDC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDC.Location = New System.Drawing.Point(229, 139)
        Me.CheckBoxDC.Name = "CheckBoxDC"
        Me.CheckBoxDC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxDC.Size = New System.Drawing.Size(13, 17)
        Me.CheckBoxDC.TabIndex = 169
        Me.CheckBoxDC.UseVisualStyleBackColor = False
        '
        'CheckForceInbandDTMF
        '
        Me.CheckForceInbandDTMF.BackColor = System.Drawing.SystemColors.Control
        Me.CheckForceInbandDTMF.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckForceInbandDTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckForceInbandDTMF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckForceInbandDTMF.Location = New System.Drawing.Point(13, 139)
        Me.CheckForceInbandDTMF.Name = "CheckForceInbandDTMF"
        Me.CheckForceInbandDTMF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckForceInbandDTMF.Size = New System.Drawing.Size(151, 17)
        Me.CheckForceInbandDTMF.TabIndex = 4
        Me.CheckForceInbandDTMF.Text = "Force Inband DTMF."
        Me.CheckForceInbandDTMF.UseVisualStyleBackColor = False
        '
        'CheckDisturb
        '
        Me.CheckDisturb.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDisturb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDisturb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDisturb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDisturb.Location = New System.Drawing.Point(194, 513)
        Me.CheckDisturb.Name = "CheckDisturb"
        Me.CheckDisturb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDisturb.Size = New System.Drawing.Size(115, 17)
        Me.CheckDisturb.TabIndex = 3
        Me.CheckDisturb.Text = "Do not disturb."
        Me.CheckDisturb.UseVisualStyleBackColor = False
        '
        'CheckPlayDialTone
        '
        Me.CheckPlayDialTone.BackColor = System.Drawing.SystemColors.Control
        Me.CheckPlayDialTone.Checked = True
        Me.CheckPlayDialTone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPlayDialTone.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckPlayDialTone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPlayDialTone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckPlayDialTone.Location = New System.Drawing.Point(1108, 624)
        Me.CheckPlayDialTone.Name = "CheckPlayDialTone"
        Me.CheckPlayDialTone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckPlayDialTone.Size = New System.Drawing.Size(89, 17)
        Me.CheckPlayDialTone.TabIndex = 145
        Me.CheckPlayDialTone.Text = "Play dial tone"
        Me.CheckPlayDialTone.UseVisualStyleBackColor = False
        '
        'CheckMuteLineMIC
        '
        Me.CheckMuteLineMIC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMuteLineMIC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMuteLineMIC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMuteLineMIC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMuteLineMIC.Location = New System.Drawing.Point(74, 90)
        Me.CheckMuteLineMIC.Name = "CheckMuteLineMIC"
        Me.CheckMuteLineMIC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMuteLineMIC.Size = New System.Drawing.Size(108, 17)
        Me.CheckMuteLineMIC.TabIndex = 124
        Me.CheckMuteLineMIC.Text = "Mute Line MIC"
        Me.CheckMuteLineMIC.UseVisualStyleBackColor = False
        '
        'CheckMuteLineSPK
        '
        Me.CheckMuteLineSPK.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMuteLineSPK.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMuteLineSPK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMuteLineSPK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMuteLineSPK.Location = New System.Drawing.Point(74, 69)
        Me.CheckMuteLineSPK.Name = "CheckMuteLineSPK"
        Me.CheckMuteLineSPK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMuteLineSPK.Size = New System.Drawing.Size(107, 17)
        Me.CheckMuteLineSPK.TabIndex = 123
        Me.CheckMuteLineSPK.Text = "Mute Line SPK"
        Me.CheckMuteLineSPK.UseVisualStyleBackColor = False
        '
        'BtnResetRecordingBuffer
        '
        Me.BtnResetRecordingBuffer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnResetRecordingBuffer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnResetRecordingBuffer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetRecordingBuffer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnResetRecordingBuffer.Location = New System.Drawing.Point(720, 609)
        Me.BtnResetRecordingBuffer.Name = "BtnResetRecordingBuffer"
        Me.BtnResetRecordingBuffer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnResetRecordingBuffer.Size = New System.Drawing.Size(49, 26)
        Me.BtnResetRecordingBuffer.TabIndex = 1
        Me.BtnResetRecordingBuffer.Text = "Reset"
        Me.BtnResetRecordingBuffer.UseVisualStyleBackColor = False
        '
        'EditSaveFileName
        '
        Me.EditSaveFileName.AcceptsReturn = True
        Me.EditSaveFileName.BackColor = System.Drawing.SystemColors.Window
        Me.EditSaveFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSaveFileName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSaveFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSaveFileName.Location = New System.Drawing.Point(7, 535)
        Me.EditSaveFileName.MaxLength = 0
        Me.EditSaveFileName.Name = "EditSaveFileName"
        Me.EditSaveFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSaveFileName.Size = New System.Drawing.Size(181, 21)
        Me.EditSaveFileName.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(733, 659)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(69, 17)
        Me.Label10.TabIndex = 161
        Me.Label10.Text = "Pop Cid#:"
        '
        'CIDPhone
        '
        Me.CIDPhone.AcceptsReturn = True
        Me.CIDPhone.BackColor = System.Drawing.SystemColors.Window
        Me.CIDPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CIDPhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CIDPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CIDPhone.Location = New System.Drawing.Point(733, 636)
        Me.CIDPhone.MaxLength = 0
        Me.CIDPhone.Name = "CIDPhone"
        Me.CIDPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CIDPhone.Size = New System.Drawing.Size(89, 21)
        Me.CIDPhone.TabIndex = 74
        '
        'ComboConsultLineB
        '
        Me.ComboConsultLineB.BackColor = System.Drawing.SystemColors.Window
        Me.ComboConsultLineB.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboConsultLineB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboConsultLineB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboConsultLineB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboConsultLineB.Location = New System.Drawing.Point(998, 482)
        Me.ComboConsultLineB.Name = "ComboConsultLineB"
        Me.ComboConsultLineB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboConsultLineB.Size = New System.Drawing.Size(103, 21)
        Me.ComboConsultLineB.TabIndex = 1
        '
        'ComboConsultLineA
        '
        Me.ComboConsultLineA.BackColor = System.Drawing.SystemColors.Window
        Me.ComboConsultLineA.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboConsultLineA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboConsultLineA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboConsultLineA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboConsultLineA.Location = New System.Drawing.Point(998, 509)
        Me.ComboConsultLineA.Name = "ComboConsultLineA"
        Me.ComboConsultLineA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboConsultLineA.Size = New System.Drawing.Size(103, 21)
        Me.ComboConsultLineA.TabIndex = 0
        '
        'multiCallChk
        '
        Me.multiCallChk.BackColor = System.Drawing.SystemColors.Control
        Me.multiCallChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.multiCallChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiCallChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.multiCallChk.Location = New System.Drawing.Point(13, 114)
        Me.multiCallChk.Name = "multiCallChk"
        Me.multiCallChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.multiCallChk.Size = New System.Drawing.Size(223, 23)
        Me.multiCallChk.TabIndex = 161
        Me.multiCallChk.Text = "Allow two inbound calls at a time."
        Me.multiCallChk.UseVisualStyleBackColor = False
        '
        'LMPanel
        '
        Me.LMPanel.BackColor = System.Drawing.Color.LightBlue
        Me.LMPanel.Controls.Add(Me.AWSCheckBox)
        Me.LMPanel.Controls.Add(Me.AppTextBox)
        Me.LMPanel.Controls.Add(Me.Label12)
        Me.LMPanel.Controls.Add(Me.progCombo)
        Me.LMPanel.Controls.Add(Me.LMPass)
        Me.LMPanel.Controls.Add(Me.Label20)
        Me.LMPanel.Controls.Add(Me.Label11)
        Me.LMPanel.Controls.Add(Me.Label14)
        Me.LMPanel.Controls.Add(Me.LMWGroup)
        Me.LMPanel.Controls.Add(Me.Label16)
        Me.LMPanel.Controls.Add(Me.LMUser)
        Call Me.InitializeComponentPart2
        Call Me.InitializeComponentPart3
        Call Me.InitializeComponentPart4
    End Sub

End Class
