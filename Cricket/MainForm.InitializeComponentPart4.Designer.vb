Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.PamLisClick2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PamLisClick2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PamLisClick2.ForeColor = System.Drawing.Color.Transparent
        Me.PamLisClick2.Location = New System.Drawing.Point(102, 3)
        Me.PamLisClick2.Name = "PamLisClick2"
        Me.PamLisClick2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PamLisClick2.Size = New System.Drawing.Size(44, 19)
        Me.PamLisClick2.TabIndex = 178
        Me.PamLisClick2.Text = "   "
        Me.PamLisClick2.UseVisualStyleBackColor = False
        '
        'PamLisClick1
        '
        Me.PamLisClick1.BackColor = System.Drawing.Color.Transparent
        Me.PamLisClick1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PamLisClick1.FlatAppearance.BorderSize = 0
        Me.PamLisClick1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PamLisClick1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PamLisClick1.ForeColor = System.Drawing.Color.Transparent
        Me.PamLisClick1.Location = New System.Drawing.Point(52, 2)
        Me.PamLisClick1.Name = "PamLisClick1"
        Me.PamLisClick1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PamLisClick1.Size = New System.Drawing.Size(44, 21)
        Me.PamLisClick1.TabIndex = 164
        Me.PamLisClick1.Text = "   "
        Me.PamLisClick1.UseVisualStyleBackColor = False
        '
        'showLis
        '
        Me.showLis.BackColor = System.Drawing.Color.Transparent
        Me.showLis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.showLis.FlatAppearance.BorderSize = 0
        Me.showLis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.showLis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.showLis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.showLis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showLis.ForeColor = System.Drawing.Color.Transparent
        Me.showLis.Location = New System.Drawing.Point(179, 269)
        Me.showLis.Name = "showLis"
        Me.showLis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.showLis.Size = New System.Drawing.Size(31, 22)
        Me.showLis.TabIndex = 165
        Me.showLis.Text = "   "
        Me.showLis.UseVisualStyleBackColor = False
        '
        'phoneListShow
        '
        Me.phoneListShow.BackColor = System.Drawing.Color.Transparent
        Me.phoneListShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.phoneListShow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.phoneListShow.FlatAppearance.BorderSize = 0
        Me.phoneListShow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.phoneListShow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.phoneListShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.phoneListShow.ForeColor = System.Drawing.Color.Transparent
        Me.phoneListShow.Location = New System.Drawing.Point(59, 386)
        Me.phoneListShow.Name = "phoneListShow"
        Me.phoneListShow.Size = New System.Drawing.Size(47, 47)
        Me.phoneListShow.TabIndex = 166
        Me.phoneListShow.UseVisualStyleBackColor = False
        '
        'LogPanel
        '
        Me.LogPanel.Controls.Add(Me.WavLabel)
        Me.LogPanel.Controls.Add(Me.startRecorder)
        Me.LogPanel.Controls.Add(Me.ListBox1)
        Me.LogPanel.Controls.Add(Me.BtnPlayStop)
        Me.LogPanel.Controls.Add(Me.BtnStartPlay)
        Me.LogPanel.Controls.Add(Me.CheckPlayListen)
        Me.LogPanel.Location = New System.Drawing.Point(794, 0)
        Me.LogPanel.Name = "LogPanel"
        Me.LogPanel.Size = New System.Drawing.Size(258, 380)
        Me.LogPanel.TabIndex = 167
        '
        'WavLabel
        '
        Me.WavLabel.BackColor = System.Drawing.SystemColors.Control
        Me.WavLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WavLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.WavLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WavLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WavLabel.Location = New System.Drawing.Point(11, 316)
        Me.WavLabel.Name = "WavLabel"
        Me.WavLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WavLabel.Size = New System.Drawing.Size(46, 17)
        Me.WavLabel.TabIndex = 171
        Me.WavLabel.Text = "0"
        Me.WavLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'startRecorder
        '
        Me.startRecorder.BackColor = System.Drawing.SystemColors.Control
        Me.startRecorder.Cursor = System.Windows.Forms.Cursors.Default
        Me.startRecorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startRecorder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.startRecorder.Location = New System.Drawing.Point(68, 340)
        Me.startRecorder.Name = "startRecorder"
        Me.startRecorder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.startRecorder.Size = New System.Drawing.Size(178, 25)
        Me.startRecorder.TabIndex = 170
        Me.startRecorder.Text = "Start PAM Recorder"
        Me.startRecorder.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(10, 6)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(236, 290)
        Me.ListBox1.TabIndex = 169
        '
        'messagePush
        '
        Me.messagePush.BackColor = System.Drawing.Color.Transparent
        Me.messagePush.Cursor = System.Windows.Forms.Cursors.Hand
        Me.messagePush.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.messagePush.FlatAppearance.BorderSize = 0
        Me.messagePush.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.messagePush.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.messagePush.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.messagePush.Location = New System.Drawing.Point(168, 386)
        Me.messagePush.Name = "messagePush"
        Me.messagePush.Size = New System.Drawing.Size(42, 44)
        Me.messagePush.TabIndex = 168
        Me.messagePush.UseVisualStyleBackColor = False
        '
        'loadBook
        '
        Me.loadBook.Location = New System.Drawing.Point(532, 570)
        Me.loadBook.Name = "loadBook"
        Me.loadBook.Size = New System.Drawing.Size(76, 28)
        Me.loadBook.TabIndex = 40
        Me.loadBook.Text = "load phone"
        Me.loadBook.UseVisualStyleBackColor = True
        '
        'dateTxT
        '
        Me.dateTxT.Location = New System.Drawing.Point(1159, 580)
        Me.dateTxT.Name = "dateTxT"
        Me.dateTxT.Size = New System.Drawing.Size(38, 21)
        Me.dateTxT.TabIndex = 169
        '
        'dayTxT
        '
        Me.dayTxT.Location = New System.Drawing.Point(1118, 580)
        Me.dayTxT.Name = "dayTxT"
        Me.dayTxT.Size = New System.Drawing.Size(38, 21)
        Me.dayTxT.TabIndex = 170
        '
        'milTxT
        '
        Me.milTxT.Location = New System.Drawing.Point(1118, 604)
        Me.milTxT.Name = "milTxT"
        Me.milTxT.Size = New System.Drawing.Size(43, 21)
        Me.milTxT.TabIndex = 171
        '
        'callt
        '
        Me.callt.Location = New System.Drawing.Point(432, 535)
        Me.callt.Name = "callt"
        Me.callt.Size = New System.Drawing.Size(16, 21)
        Me.callt.TabIndex = 172
        Me.callt.Text = "O"
        '
        'log1txt
        '
        Me.log1txt.Location = New System.Drawing.Point(1267, 605)
        Me.log1txt.Name = "log1txt"
        Me.log1txt.Size = New System.Drawing.Size(55, 21)
        Me.log1txt.TabIndex = 173
        '
        'log2txt
        '
        Me.log2txt.Location = New System.Drawing.Point(1209, 602)
        Me.log2txt.Name = "log2txt"
        Me.log2txt.Size = New System.Drawing.Size(51, 21)
        Me.log2txt.TabIndex = 174
        '
        'loadLogsCmd
        '
        Me.loadLogsCmd.Location = New System.Drawing.Point(532, 544)
        Me.loadLogsCmd.Name = "loadLogsCmd"
        Me.loadLogsCmd.Size = New System.Drawing.Size(76, 28)
        Me.loadLogsCmd.TabIndex = 176
        Me.loadLogsCmd.Text = "load Logs"
        Me.loadLogsCmd.UseVisualStyleBackColor = True
        '
        'loadTodayLog
        '
        Me.loadTodayLog.Location = New System.Drawing.Point(633, 547)
        Me.loadTodayLog.Name = "loadTodayLog"
        Me.loadTodayLog.Size = New System.Drawing.Size(94, 28)
        Me.loadTodayLog.TabIndex = 177
        Me.loadTodayLog.Text = "load Today Logs"
        Me.loadTodayLog.UseVisualStyleBackColor = True
        '
        'Pam2Click
        '
        Me.Pam2Click.BackColor = System.Drawing.Color.Transparent
        Me.Pam2Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pam2Click.FlatAppearance.BorderSize = 0
        Me.Pam2Click.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pam2Click.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pam2Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pam2Click.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pam2Click.ForeColor = System.Drawing.Color.Transparent
        Me.Pam2Click.Location = New System.Drawing.Point(59, 355)
        Me.Pam2Click.Name = "Pam2Click"
        Me.Pam2Click.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pam2Click.Size = New System.Drawing.Size(44, 18)
        Me.Pam2Click.TabIndex = 178
        Me.Pam2Click.Text = "   "
        Me.Pam2Click.UseVisualStyleBackColor = False
        '
        'Pam3Click
        '
        Me.Pam3Click.BackColor = System.Drawing.Color.Transparent
        Me.Pam3Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pam3Click.FlatAppearance.BorderSize = 0
        Me.Pam3Click.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pam3Click.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pam3Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pam3Click.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pam3Click.ForeColor = System.Drawing.Color.Transparent
        Me.Pam3Click.Location = New System.Drawing.Point(109, 355)
        Me.Pam3Click.Name = "Pam3Click"
        Me.Pam3Click.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pam3Click.Size = New System.Drawing.Size(44, 18)
        Me.Pam3Click.TabIndex = 179
        Me.Pam3Click.Text = "   "
        Me.Pam3Click.UseVisualStyleBackColor = False
        '
        'Pam4Click
        '
        Me.Pam4Click.BackColor = System.Drawing.Color.Transparent
        Me.Pam4Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pam4Click.FlatAppearance.BorderSize = 0
        Me.Pam4Click.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pam4Click.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pam4Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pam4Click.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pam4Click.ForeColor = System.Drawing.Color.Transparent
        Me.Pam4Click.Location = New System.Drawing.Point(158, 355)
        Me.Pam4Click.Name = "Pam4Click"
        Me.Pam4Click.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pam4Click.Size = New System.Drawing.Size(44, 18)
        Me.Pam4Click.TabIndex = 180
        Me.Pam4Click.Text = "   "
        Me.Pam4Click.UseVisualStyleBackColor = False
        '
        'Pam5Click
        '
        Me.Pam5Click.BackColor = System.Drawing.Color.Transparent
        Me.Pam5Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pam5Click.FlatAppearance.BorderSize = 0
        Me.Pam5Click.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pam5Click.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pam5Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pam5Click.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pam5Click.ForeColor = System.Drawing.Color.Transparent
        Me.Pam5Click.Location = New System.Drawing.Point(211, 355)
        Me.Pam5Click.Name = "Pam5Click"
        Me.Pam5Click.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pam5Click.Size = New System.Drawing.Size(44, 18)
        Me.Pam5Click.TabIndex = 181
        Me.Pam5Click.Text = "   "
        Me.Pam5Click.UseVisualStyleBackColor = False
        '
        'LisPanel
        '
        Me.LisPanel.BackgroundImage = CType(resources.GetObject("LisPanel.BackgroundImage"), System.Drawing.Image)
        Me.LisPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LisPanel.Controls.Add(Me.PamLisClick4)
        Me.LisPanel.Controls.Add(Me.PamLisClick)
        Me.LisPanel.Controls.Add(Me.PamLisClick3)
        Me.LisPanel.Controls.Add(Me.PamLisClick1)
        Me.LisPanel.Controls.Add(Me.PamLisClick2)
        Me.LisPanel.Location = New System.Drawing.Point(7, 356)
        Me.LisPanel.Name = "LisPanel"
        Me.LisPanel.Size = New System.Drawing.Size(252, 23)
        Me.LisPanel.TabIndex = 182
        Me.LisPanel.Visible = False
        '
        'BadRegLabel
        '
        Me.BadRegLabel.BackColor = System.Drawing.Color.White
        Me.BadRegLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BadRegLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BadRegLabel.Location = New System.Drawing.Point(11, 151)
        Me.BadRegLabel.Name = "BadRegLabel"
        Me.BadRegLabel.Size = New System.Drawing.Size(248, 198)
        Me.BadRegLabel.TabIndex = 183
        Me.BadRegLabel.Text = resources.GetString("BadRegLabel.Text")
        Me.BadRegLabel.Visible = False
        '
        'missedCallLabel
        '
        Me.missedCallLabel.BackColor = System.Drawing.Color.Transparent
        Me.missedCallLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.missedCallLabel.Location = New System.Drawing.Point(196, 42)
        Me.missedCallLabel.Name = "missedCallLabel"
        Me.missedCallLabel.Size = New System.Drawing.Size(70, 26)
        Me.missedCallLabel.TabIndex = 184
        Me.missedCallLabel.Text = "  Missed Call"
        Me.missedCallLabel.Visible = False
        '
        'lisCallTxT
        '
        Me.lisCallTxT.BackColor = System.Drawing.Color.White
        Me.lisCallTxT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lisCallTxT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lisCallTxT.Location = New System.Drawing.Point(760, 547)
        Me.lisCallTxT.Name = "lisCallTxT"
        Me.lisCallTxT.Size = New System.Drawing.Size(47, 14)
        Me.lisCallTxT.TabIndex = 185
        '
        'cidLine2
        '
        Me.cidLine2.AcceptsReturn = True
        Me.cidLine2.BackColor = System.Drawing.SystemColors.Window
        Me.cidLine2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cidLine2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cidLine2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cidLine2.Location = New System.Drawing.Point(194, 560)
        Me.cidLine2.MaxLength = 0
        Me.cidLine2.Name = "cidLine2"
        Me.cidLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cidLine2.Size = New System.Drawing.Size(65, 21)
        Me.cidLine2.TabIndex = 186
        '
        'SettingsPanel
        '
        Me.SettingsPanel.BackColor = System.Drawing.SystemColors.Control
        Me.SettingsPanel.Controls.Add(Me.cusNumber)
        Me.SettingsPanel.Controls.Add(Me.ExtPwTxT)
        Me.SettingsPanel.Controls.Add(Me.ListStatusLog)
        Me.SettingsPanel.Controls.Add(Me.Label21)
        Me.SettingsPanel.Controls.Add(Me.CheckBoxDC)
        Me.SettingsPanel.Controls.Add(Me.portLabel)
        Me.SettingsPanel.Controls.Add(Me.CheckBox1)
        Me.SettingsPanel.Controls.Add(Me.BtnClearLog)
        Me.SettingsPanel.Controls.Add(Me.cidMulti)
        Me.SettingsPanel.Controls.Add(Me.Label4)
        Me.SettingsPanel.Controls.Add(Me.byteTxT)
        Me.SettingsPanel.Controls.Add(Me.CheckForceInbandDTMF)
        Me.SettingsPanel.Controls.Add(Me.websiteCmd)
        Me.SettingsPanel.Controls.Add(Me.Button3)
        Me.SettingsPanel.Controls.Add(Me.multiCallChk)
        Me.SettingsPanel.Controls.Add(Me.updateSoftware)
        Me.SettingsPanel.Controls.Add(Me.Button1)
        Me.SettingsPanel.Controls.Add(Me.Label2)
        Me.SettingsPanel.Controls.Add(Me.Label8)
        Me.SettingsPanel.Controls.Add(Me.EditAccountAuthPassword)
        Me.SettingsPanel.Controls.Add(Me.EditAccountDisplayName)
        Me.SettingsPanel.Location = New System.Drawing.Point(270, 1)
        Me.SettingsPanel.Name = "SettingsPanel"
        Me.SettingsPanel.Size = New System.Drawing.Size(258, 380)
        Me.SettingsPanel.TabIndex = 187
        '
        'ExtPwTxT
        '
        Me.ExtPwTxT.AcceptsReturn = True
        Me.ExtPwTxT.BackColor = System.Drawing.Color.White
        Me.ExtPwTxT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ExtPwTxT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtPwTxT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ExtPwTxT.Location = New System.Drawing.Point(173, 7)
        Me.ExtPwTxT.MaxLength = 6
        Me.ExtPwTxT.Name = "ExtPwTxT"
        Me.ExtPwTxT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExtPwTxT.Size = New System.Drawing.Size(71, 21)
        Me.ExtPwTxT.TabIndex = 170
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 169)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(75, 20)
        Me.Label21.TabIndex = 172
        Me.Label21.Text = "Line Status:"
        '
        'portLabel
        '
        Me.portLabel.BackColor = System.Drawing.SystemColors.Control
        Me.portLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.portLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.portLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.portLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.portLabel.Location = New System.Drawing.Point(113, 91)
        Me.portLabel.Name = "portLabel"
        Me.portLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.portLabel.Size = New System.Drawing.Size(48, 20)
        Me.portLabel.TabIndex = 168
        Me.portLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(13, 89)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(102, 23)
        Me.CheckBox1.TabIndex = 167
        Me.CheckBox1.Text = "Random Port."
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'cidMulti
        '
        Me.cidMulti.FlatAppearance.BorderSize = 0
        Me.cidMulti.Font = New System.Drawing.Font("Gentium Book Basic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cidMulti.Location = New System.Drawing.Point(204, 35)
        Me.cidMulti.Name = "cidMulti"
        Me.cidMulti.Size = New System.Drawing.Size(40, 23)
        Me.cidMulti.TabIndex = 166
        Me.cidMulti.Text = "CID"
        Me.cidMulti.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(63, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(93, 20)
        Me.Label4.TabIndex = 165
        Me.Label4.Text = "Click Byte Size:"
        '
        'byteTxT
        '
        Me.byteTxT.AcceptsReturn = True
        Me.byteTxT.BackColor = System.Drawing.SystemColors.Window
        Me.byteTxT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.byteTxT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.byteTxT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.byteTxT.Location = New System.Drawing.Point(162, 63)
        Me.byteTxT.MaxLength = 0
        Me.byteTxT.Name = "byteTxT"
        Me.byteTxT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.byteTxT.Size = New System.Drawing.Size(35, 21)
        Me.byteTxT.TabIndex = 164
        '
        'websiteCmd
        '
        Me.websiteCmd.FlatAppearance.BorderSize = 0
        Me.websiteCmd.Font = New System.Drawing.Font("Gentium Book Basic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.websiteCmd.Location = New System.Drawing.Point(204, 62)
        Me.websiteCmd.Name = "websiteCmd"
        Me.websiteCmd.Size = New System.Drawing.Size(40, 23)
        Me.websiteCmd.TabIndex = 163
        Me.websiteCmd.Text = "DIY"
        Me.websiteCmd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.websiteCmd.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(13, 334)
        Me.Button3.Name = "Button3"
        Me.Button3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.Button3.Size = New System.Drawing.Size(41, 37)
        Me.Button3.TabIndex = 162
        Me.Button3.UseVisualStyleBackColor = True
        '
        'macAddressTxT
        '
        Me.macAddressTxT.AcceptsReturn = True
        Me.macAddressTxT.BackColor = System.Drawing.SystemColors.Window
        Me.macAddressTxT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.macAddressTxT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.macAddressTxT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.macAddressTxT.Location = New System.Drawing.Point(1209, 575)
        Me.macAddressTxT.MaxLength = 0
        Me.macAddressTxT.Name = "macAddressTxT"
        Me.macAddressTxT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.macAddressTxT.Size = New System.Drawing.Size(114, 21)
        Me.macAddressTxT.TabIndex = 162
        '
        'CallStateTxT
        '
        Me.CallStateTxT.BackColor = System.Drawing.SystemColors.Control
        Me.CallStateTxT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CallStateTxT.Enabled = False
        Me.CallStateTxT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallStateTxT.Location = New System.Drawing.Point(520, 652)
        Me.CallStateTxT.Name = "CallStateTxT"
        Me.CallStateTxT.Size = New System.Drawing.Size(31, 20)
        Me.CallStateTxT.TabIndex = 162
        '
        'cidLine1
        '
        Me.cidLine1.AcceptsReturn = True
        Me.cidLine1.BackColor = System.Drawing.SystemColors.Window
        Me.cidLine1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cidLine1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cidLine1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cidLine1.Location = New System.Drawing.Point(194, 535)
        Me.cidLine1.MaxLength = 0
        Me.cidLine1.Name = "cidLine1"
        Me.cidLine1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cidLine1.Size = New System.Drawing.Size(65, 21)
        Me.cidLine1.TabIndex = 188
        '
        'cidLogNum1
        '
        Me.cidLogNum1.AcceptsReturn = True
        Me.cidLogNum1.BackColor = System.Drawing.SystemColors.Window
        Me.cidLogNum1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cidLogNum1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cidLogNum1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cidLogNum1.Location = New System.Drawing.Point(355, 535)
        Me.cidLogNum1.MaxLength = 0
        Me.cidLogNum1.Name = "cidLogNum1"
        Me.cidLogNum1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cidLogNum1.Size = New System.Drawing.Size(76, 21)
        Me.cidLogNum1.TabIndex = 189
        '
        'cidLogNum2
        '
        Me.cidLogNum2.AcceptsReturn = True
        Me.cidLogNum2.BackColor = System.Drawing.SystemColors.Window
        Me.cidLogNum2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cidLogNum2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cidLogNum2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cidLogNum2.Location = New System.Drawing.Point(352, 560)
        Me.cidLogNum2.MaxLength = 0
        Me.cidLogNum2.Name = "cidLogNum2"
        Me.cidLogNum2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cidLogNum2.Size = New System.Drawing.Size(76, 21)
        Me.cidLogNum2.TabIndex = 190
        '
        'callt1
        '
        Me.callt1.Location = New System.Drawing.Point(432, 562)
        Me.callt1.Name = "callt1"
        Me.callt1.Size = New System.Drawing.Size(16, 21)
        Me.callt1.TabIndex = 191
        Me.callt1.Text = "O"
        '
        'clearLineTimer
        '
        Me.clearLineTimer.Enabled = True
        Me.clearLineTimer.Interval = 500
        '
        'calllenLab1
        '
        Me.calllenLab1.AutoSize = True
        Me.calllenLab1.BackColor = System.Drawing.Color.Transparent
        Me.calllenLab1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calllenLab1.Location = New System.Drawing.Point(454, 569)
        Me.calllenLab1.Name = "calllenLab1"
        Me.calllenLab1.Size = New System.Drawing.Size(13, 14)
        Me.calllenLab1.TabIndex = 192
        Me.calllenLab1.Text = "0"
        '
        'CIDNameLab
        '
        Me.CIDNameLab.BackColor = System.Drawing.Color.Transparent
        Me.CIDNameLab.Cursor = System.Windows.Forms.Cursors.Default
        Me.CIDNameLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CIDNameLab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CIDNameLab.Location = New System.Drawing.Point(14, 24)
        Me.CIDNameLab.Name = "CIDNameLab"
        Me.CIDNameLab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CIDNameLab.Size = New System.Drawing.Size(230, 16)
        Me.CIDNameLab.TabIndex = 193
        Me.CIDNameLab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'clearNumber
        '
        Me.clearNumber.BackColor = System.Drawing.Color.Transparent
        Me.clearNumber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.clearNumber.FlatAppearance.BorderSize = 0
        Me.clearNumber.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.clearNumber.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.clearNumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clearNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearNumber.ForeColor = System.Drawing.Color.Black
        Me.clearNumber.Location = New System.Drawing.Point(123, 269)
        Me.clearNumber.Name = "clearNumber"
        Me.clearNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.clearNumber.Size = New System.Drawing.Size(38, 20)
        Me.clearNumber.TabIndex = 194
        Me.clearNumber.Text = "clear"
        Me.clearNumber.UseVisualStyleBackColor = False
        '
        'clearNumber1
        '
        Me.clearNumber1.BackColor = System.Drawing.Color.Transparent
        Me.clearNumber1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.clearNumber1.FlatAppearance.BorderSize = 0
        Me.clearNumber1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.clearNumber1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.clearNumber1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clearNumber1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearNumber1.ForeColor = System.Drawing.Color.Transparent
        Me.clearNumber1.Location = New System.Drawing.Point(114, 311)
        Me.clearNumber1.Name = "clearNumber1"
        Me.clearNumber1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.clearNumber1.Size = New System.Drawing.Size(34, 36)
        Me.clearNumber1.TabIndex = 195
        Me.clearNumber1.UseVisualStyleBackColor = False
        '
        'recordNameTxT
        '
        Me.recordNameTxT.AcceptsReturn = True
        Me.recordNameTxT.BackColor = System.Drawing.SystemColors.Window
        Me.recordNameTxT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.recordNameTxT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordNameTxT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.recordNameTxT.Location = New System.Drawing.Point(7, 513)
        Me.recordNameTxT.MaxLength = 0
        Me.recordNameTxT.Name = "recordNameTxT"
        Me.recordNameTxT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.recordNameTxT.Size = New System.Drawing.Size(181, 21)
        Me.recordNameTxT.TabIndex = 196
        '
        'EditSaveFileName1
        '
        Me.EditSaveFileName1.AcceptsReturn = True
        Me.EditSaveFileName1.BackColor = System.Drawing.SystemColors.Window
        Me.EditSaveFileName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSaveFileName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSaveFileName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSaveFileName1.Location = New System.Drawing.Point(7, 559)
        Me.EditSaveFileName1.MaxLength = 0
        Me.EditSaveFileName1.Name = "EditSaveFileName1"
        Me.EditSaveFileName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSaveFileName1.Size = New System.Drawing.Size(181, 21)
        Me.EditSaveFileName1.TabIndex = 197
        '
        'wavTimer
        '
        Me.wavTimer.Interval = 500
        '
        'LMtimer
        '
        Me.LMtimer.Interval = 1000
        '
        'clearstat
        '
        Me.clearstat.Interval = 5000
        '
        'statlb
        '
        Me.statlb.BackColor = System.Drawing.Color.Transparent
        Me.statlb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statlb.ForeColor = System.Drawing.Color.Black
        Me.statlb.Location = New System.Drawing.Point(2, 23)
        Me.statlb.Name = "statlb"
        Me.statlb.Size = New System.Drawing.Size(262, 17)
        Me.statlb.TabIndex = 201
        Me.statlb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VaxSIPUserAgentOCX
        '
        Me.VaxSIPUserAgentOCX.Enabled = True
        Me.VaxSIPUserAgentOCX.Location = New System.Drawing.Point(1403, 510)
        Me.VaxSIPUserAgentOCX.Name = "VaxSIPUserAgentOCX"
        Me.VaxSIPUserAgentOCX.OcxState = CType(resources.GetObject("VaxSIPUserAgentOCX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VaxSIPUserAgentOCX.Size = New System.Drawing.Size(64, 15)
        Me.VaxSIPUserAgentOCX.TabIndex = 121
        Me.VaxSIPUserAgentOCX.Visible = False
        '
        'clickcalltimer
        '
        Me.clickcalltimer.Interval = 1000
        '
        'HidePanel
        '
        Me.HidePanel.Location = New System.Drawing.Point(2, 352)
        Me.HidePanel.Name = "HidePanel"
        Me.HidePanel.Size = New System.Drawing.Size(261, 28)
        Me.HidePanel.TabIndex = 170
        Me.HidePanel.Visible = False
        '
        'ClockLabel
        '
        Me.ClockLabel.BackColor = System.Drawing.Color.Transparent
        Me.ClockLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClockLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClockLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClockLabel.Location = New System.Drawing.Point(64, 446)
        Me.ClockLabel.Name = "ClockLabel"
        Me.ClockLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClockLabel.Size = New System.Drawing.Size(200, 17)
        Me.ClockLabel.TabIndex = 202
        Me.ClockLabel.Text = "..."
        Me.ClockLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ClockTimer
        '
        Me.ClockTimer.Enabled = True
        Me.ClockTimer.Interval = 1000
        '
        'callName
        '
        Me.callName.AcceptsReturn = True
        Me.callName.BackColor = System.Drawing.SystemColors.Window
        Me.callName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.callName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.callName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.callName.Location = New System.Drawing.Point(9, 486)
        Me.callName.MaxLength = 0
        Me.callName.Name = "callName"
        Me.callName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.callName.Size = New System.Drawing.Size(118, 21)
        Me.callName.TabIndex = 203
        '
        'FirstStart
        '
        Me.FirstStart.Enabled = True
        Me.FirstStart.Interval = 1000
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.Black
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'CallerIDChange
        '
        Me.CallerIDChange.Interval = 1000
        '
        'rejectCmd
        '
        Me.rejectCmd.BackColor = System.Drawing.Color.Transparent
        Me.rejectCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rejectCmd.FlatAppearance.BorderSize = 0
        Me.rejectCmd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rejectCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rejectCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rejectCmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rejectCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rejectCmd.Image = CType(resources.GetObject("rejectCmd.Image"), System.Drawing.Image)
        Me.rejectCmd.Location = New System.Drawing.Point(181, 116)
        Me.rejectCmd.Name = "rejectCmd"
        Me.rejectCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rejectCmd.Size = New System.Drawing.Size(39, 29)
        Me.rejectCmd.TabIndex = 204
        Me.rejectCmd.Text = "   "
        Me.rejectCmd.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(120, 268)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(41, 25)
        Me.Button7.TabIndex = 205
        Me.Button7.Text = "CPN"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextCmd
        '
        Me.TextCmd.BackColor = System.Drawing.Color.Transparent
        Me.TextCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextCmd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.TextCmd.FlatAppearance.BorderSize = 3
        Me.TextCmd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.TextCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.TextCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TextCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextCmd.ForeColor = System.Drawing.Color.Black
        Me.TextCmd.Location = New System.Drawing.Point(51, 116)
        Me.TextCmd.Name = "TextCmd"
        Me.TextCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextCmd.Size = New System.Drawing.Size(28, 28)
        Me.TextCmd.TabIndex = 206
        Me.TextCmd.Text = "T"
        Me.TextCmd.UseVisualStyleBackColor = False
        '
        'mediaLB
        '
        Me.mediaLB.BackColor = System.Drawing.Color.Black
        Me.mediaLB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mediaLB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mediaLB.ForeColor = System.Drawing.Color.White
        Me.mediaLB.Location = New System.Drawing.Point(164, 386)
        Me.mediaLB.Name = "mediaLB"
        Me.mediaLB.Size = New System.Drawing.Size(52, 44)
        Me.mediaLB.TabIndex = 208
        Me.mediaLB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lisLb
        '
        Me.lisLb.BackColor = System.Drawing.Color.White
        Me.lisLb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lisLb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lisLb.ForeColor = System.Drawing.Color.White
        Me.lisLb.Location = New System.Drawing.Point(44, 269)
        Me.lisLb.Name = "lisLb"
        Me.lisLb.Size = New System.Drawing.Size(34, 23)
        Me.lisLb.TabIndex = 209
        Me.lisLb.Text = "Not Available"
        Me.lisLb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pamLb
        '
        Me.pamLb.BackColor = System.Drawing.Color.White
        Me.pamLb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pamLb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pamLb.ForeColor = System.Drawing.Color.White
        Me.pamLb.Location = New System.Drawing.Point(177, 269)
        Me.pamLb.Name = "pamLb"
        Me.pamLb.Size = New System.Drawing.Size(34, 23)
        Me.pamLb.TabIndex = 210
        Me.pamLb.Text = "Not Available"
        Me.pamLb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(275, 466)
        Me.Controls.Add(Me.BadRegLabel)
        Me.Controls.Add(Me.pamLb)
        Me.Controls.Add(Me.lisLb)
        Me.Controls.Add(Me.mediaLB)
        Me.Controls.Add(Me.TextCmd)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.rejectCmd)
        Me.Controls.Add(Me.TransferPanel)
        Me.Controls.Add(Me.callName)
        Me.Controls.Add(Me.ClockLabel)
        Me.Controls.Add(Me.LogPanel)
        Me.Controls.Add(Me.MoreSettings)
        Me.Controls.Add(Me.SettingsPanel)
        Me.Controls.Add(Me.HidePanel)
        Me.Controls.Add(Me.statlb)
        Me.Controls.Add(Me.BtnPlayForward)
        Me.Controls.Add(Me.BtnPlayRewind)
        Me.Controls.Add(Me.EditSaveFileName1)
        Me.Controls.Add(Me.LMPanel)
        Me.Controls.Add(Me.recordNameTxT)
        Me.Controls.Add(Me.BtnOnline)
        Me.Controls.Add(Me.CheckDisturb)
        Me.Controls.Add(Me.BtnPlayPause)
        Me.Controls.Add(Me.clearNumber1)
        Me.Controls.Add(Me.clearNumber)
        Me.Controls.Add(Me.macAddressTxT)
        Me.Controls.Add(Me.CIDNameLab)
        Me.Controls.Add(Me.MorePanel)
        Me.Controls.Add(Me.calllenLab1)
        Me.Controls.Add(Me.callt1)
        Me.Controls.Add(Me.cidLogNum2)
        Me.Controls.Add(Me.cidLogNum1)
        Me.Controls.Add(Me.cidLine1)
        Me.Controls.Add(Me.CallStateTxT)
        Me.Controls.Add(Me.cidLine2)
        Me.Controls.Add(Me.ListIncomingCall)
        Me.Controls.Add(Me.lisCallTxT)
        Me.Controls.Add(Me.missedCallLabel)
        Me.Controls.Add(Me.LisPanel)
        Me.Controls.Add(Me.PopUrlClick)
        Me.Controls.Add(Me.Pam5Click)
        Me.Controls.Add(Me.Pam4Click)
        Me.Controls.Add(Me.Pam3Click)
        Me.Controls.Add(Me.Pam2Click)
        Me.Controls.Add(Me.loadTodayLog)
        Me.Controls.Add(Me.loadLogsCmd)
        Me.Controls.Add(Me.log2txt)
        Me.Controls.Add(Me.recordClick)
        Me.Controls.Add(Me.log1txt)
        Me.Controls.Add(Me.callt)
        Me.Controls.Add(Me.milTxT)
        Me.Controls.Add(Me.dayTxT)
        Me.Controls.Add(Me.dateTxT)
        Me.Controls.Add(Me.messagePush)
        Me.Controls.Add(Me.ListIncomingCallIds)
        Me.Controls.Add(Me.CheckPlayDialTone)
        Me.Controls.Add(Me.BtnAccept)
        Me.Controls.Add(Me.BtnReject)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CheckPlayRingTone)
        Me.Controls.Add(Me.ComboConsultLineB)
        Me.Controls.Add(Me.CIDPhone)
        Me.Controls.Add(Me.ComboConsultLineA)
        Me.Controls.Add(Me.loadBook)
        Me.Controls.Add(Me.phoneListShow)
        Me.Controls.Add(Me.ComboAudioOut)
        Me.Controls.Add(Me.ComboAudioIn)
        Me.Controls.Add(Me.showLis)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtnResetRecordingBuffer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BtnSaveToWaveFile)
        Me.Controls.Add(Me.EditAccountSIPProxy)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pam1Click)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.EditSaveFileName)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PamRecStart)
        Me.Controls.Add(Me.EditAccountUserName)
        Me.Controls.Add(Me.EditAccountDomain)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PhoneNumTxT)
        Me.Controls.Add(Me.EditAccountAuthLogin)
        Me.Controls.Add(Me.RejectClick)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.calllenLab)
        Me.Controls.Add(Me.dateLab)
        Me.Controls.Add(Me.RedialClick)
        Me.Controls.Add(Me.GetVoiceMail)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckCaptureSoundDevice)
        Me.Controls.Add(Me.CheckRegisterToProxy)
        Me.Controls.Add(Me.Statustxt)
        Me.Controls.Add(Me.EditTotalLine)
        Me.Controls.Add(Me.ClickCheck)
        Me.Controls.Add(Me.TransferPush)
        Me.Controls.Add(Me.SettingsClick)
        Me.Controls.Add(Me.Frame15)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Frame16)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.BtnHold)
        Me.Controls.Add(Me.BtnUnHold)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.Frame14)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.VaxSIPUserAgentOCX)
        Me.Controls.Add(Me.BtnHangUp)
        Me.Controls.Add(Me.BtnDial)
        Me.Controls.Add(Me.BtnDialPadNo)
        Me.Controls.Add(Me.BtnDialPad0)
        Me.Controls.Add(Me.BtnDialPadStar)
        Me.Controls.Add(Me.BtnDialPad9)
        Me.Controls.Add(Me.BtnDialPad8)
        Me.Controls.Add(Me.BtnDialPad7)
        Me.Controls.Add(Me.BtnDialPad6)
        Me.Controls.Add(Me.BtnDialPad5)
        Me.Controls.Add(Me.BtnDialPad4)
        Me.Controls.Add(Me.BtnDialPad3)
        Me.Controls.Add(Me.BtnDialPad2)
        Me.Controls.Add(Me.BtnDialPad1)
        Me.Controls.Add(Me.EditPhoneNo)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame6)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "v2.0.35"
        Me.MoreSettings.ResumeLayout(False)
        Me.MoreSettings.PerformLayout()
        CType(Me.SliderMicVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderSpkVol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LMPanel.ResumeLayout(False)
        Me.LMPanel.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame15.ResumeLayout(False)
        Me.Frame15.PerformLayout()
        Me.Frame14.ResumeLayout(False)
        Me.Frame14.PerformLayout()
        Me.Frame16.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MorePanel.ResumeLayout(False)
        Me.TransferPanel.ResumeLayout(False)
        Me.TransferPanel.PerformLayout()
        Me.LogPanel.ResumeLayout(False)
        Me.LisPanel.ResumeLayout(False)
        Me.SettingsPanel.ResumeLayout(False)
        Me.SettingsPanel.PerformLayout()
        CType(Me.VaxSIPUserAgentOCX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
