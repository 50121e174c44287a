Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.LMPanel.Location = New System.Drawing.Point(1089, 23)
        Me.LMPanel.Name = "LMPanel"
        Me.LMPanel.Size = New System.Drawing.Size(229, 89)
        Me.LMPanel.TabIndex = 160
        '
        'AWSCheckBox
        '
        Me.AWSCheckBox.AutoSize = True
        Me.AWSCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AWSCheckBox.Location = New System.Drawing.Point(45, 19)
        Me.AWSCheckBox.Name = "AWSCheckBox"
        Me.AWSCheckBox.Size = New System.Drawing.Size(159, 20)
        Me.AWSCheckBox.TabIndex = 154
        Me.AWSCheckBox.Text = "PAM Upload for AWS."
        Me.AWSCheckBox.UseVisualStyleBackColor = True
        '
        'AppTextBox
        '
        Me.AppTextBox.AcceptsReturn = True
        Me.AppTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.AppTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AppTextBox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AppTextBox.Location = New System.Drawing.Point(8, 62)
        Me.AppTextBox.MaxLength = 0
        Me.AppTextBox.Name = "AppTextBox"
        Me.AppTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppTextBox.Size = New System.Drawing.Size(110, 21)
        Me.AppTextBox.TabIndex = 153
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightBlue
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(171, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(50, 17)
        Me.Label12.TabIndex = 152
        Me.Label12.Text = "Progressive Delay Seconds:"
        Me.Label12.Visible = False
        '
        'progCombo
        '
        Me.progCombo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.progCombo.FormattingEnabled = True
        Me.progCombo.Items.AddRange(New Object() {"", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.progCombo.Location = New System.Drawing.Point(171, 61)
        Me.progCombo.Name = "progCombo"
        Me.progCombo.Size = New System.Drawing.Size(49, 22)
        Me.progCombo.TabIndex = 151
        Me.progCombo.Visible = False
        '
        'LMPass
        '
        Me.LMPass.AcceptsReturn = True
        Me.LMPass.BackColor = System.Drawing.SystemColors.Window
        Me.LMPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LMPass.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LMPass.Location = New System.Drawing.Point(12, 144)
        Me.LMPass.MaxLength = 0
        Me.LMPass.Name = "LMPass"
        Me.LMPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LMPass.Size = New System.Drawing.Size(92, 21)
        Me.LMPass.TabIndex = 149
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightBlue
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(13, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(99, 15)
        Me.Label20.TabIndex = 144
        Me.Label20.Text = "CRM Settings:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightBlue
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(102, 17)
        Me.Label11.TabIndex = 145
        Me.Label11.Text = "User Name:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightBlue
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(13, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(102, 17)
        Me.Label14.TabIndex = 146
        Me.Label14.Text = "Password:"
        '
        'LMWGroup
        '
        Me.LMWGroup.AcceptsReturn = True
        Me.LMWGroup.BackColor = System.Drawing.SystemColors.Window
        Me.LMWGroup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LMWGroup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMWGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LMWGroup.Location = New System.Drawing.Point(124, 144)
        Me.LMWGroup.MaxLength = 0
        Me.LMWGroup.Name = "LMWGroup"
        Me.LMWGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LMWGroup.Size = New System.Drawing.Size(99, 21)
        Me.LMWGroup.TabIndex = 150
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightBlue
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(134, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(87, 17)
        Me.Label16.TabIndex = 147
        Me.Label16.Text = "Work Group:"
        '
        'LMUser
        '
        Me.LMUser.AcceptsReturn = True
        Me.LMUser.BackColor = System.Drawing.SystemColors.Window
        Me.LMUser.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LMUser.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LMUser.Location = New System.Drawing.Point(8, 103)
        Me.LMUser.MaxLength = 0
        Me.LMUser.Name = "LMUser"
        Me.LMUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LMUser.Size = New System.Drawing.Size(215, 21)
        Me.LMUser.TabIndex = 148
        '
        'EditAccountAuthPassword
        '
        Me.EditAccountAuthPassword.AcceptsReturn = True
        Me.EditAccountAuthPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EditAccountAuthPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountAuthPassword.Enabled = False
        Me.EditAccountAuthPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountAuthPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountAuthPassword.Location = New System.Drawing.Point(13, 64)
        Me.EditAccountAuthPassword.MaxLength = 0
        Me.EditAccountAuthPassword.Name = "EditAccountAuthPassword"
        Me.EditAccountAuthPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountAuthPassword.Size = New System.Drawing.Size(33, 21)
        Me.EditAccountAuthPassword.TabIndex = 139
        Me.EditAccountAuthPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EditAccountAuthPassword.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(4, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(78, 20)
        Me.Label8.TabIndex = 155
        Me.Label8.Text = "Customer #:"
        '
        'cusNumber
        '
        Me.cusNumber.AcceptsReturn = True
        Me.cusNumber.BackColor = System.Drawing.SystemColors.Window
        Me.cusNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cusNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cusNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cusNumber.Location = New System.Drawing.Point(79, 7)
        Me.cusNumber.MaxLength = 0
        Me.cusNumber.Name = "cusNumber"
        Me.cusNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cusNumber.Size = New System.Drawing.Size(86, 21)
        Me.cusNumber.TabIndex = 154
        '
        'updateSoftware
        '
        Me.updateSoftware.BackColor = System.Drawing.Color.Black
        Me.updateSoftware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.updateSoftware.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.updateSoftware.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.updateSoftware.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateSoftware.ForeColor = System.Drawing.Color.White
        Me.updateSoftware.Location = New System.Drawing.Point(73, 342)
        Me.updateSoftware.Name = "updateSoftware"
        Me.updateSoftware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.updateSoftware.Size = New System.Drawing.Size(100, 30)
        Me.updateSoftware.TabIndex = 153
        Me.updateSoftware.Text = " Update  "
        Me.updateSoftware.UseVisualStyleBackColor = False
        '
        'EditAccountDisplayName
        '
        Me.EditAccountDisplayName.AcceptsReturn = True
        Me.EditAccountDisplayName.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountDisplayName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountDisplayName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountDisplayName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountDisplayName.Location = New System.Drawing.Point(78, 35)
        Me.EditAccountDisplayName.MaxLength = 0
        Me.EditAccountDisplayName.Name = "EditAccountDisplayName"
        Me.EditAccountDisplayName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountDisplayName.Size = New System.Drawing.Size(120, 21)
        Me.EditAccountDisplayName.TabIndex = 155
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = "  Caller ID #:"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(185, 340)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(57, 29)
        Me.Button1.TabIndex = 129
        Me.Button1.Text = "Save "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnOnline
        '
        Me.BtnOnline.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnline.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOnline.FlatAppearance.BorderSize = 0
        Me.BtnOnline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOnline.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOnline.Location = New System.Drawing.Point(9, 443)
        Me.BtnOnline.Name = "BtnOnline"
        Me.BtnOnline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnOnline.Size = New System.Drawing.Size(50, 22)
        Me.BtnOnline.TabIndex = 131
        Me.BtnOnline.Text = "Offline"
        Me.BtnOnline.UseVisualStyleBackColor = False
        '
        'ListLines
        '
        Me.ListLines.BackColor = System.Drawing.SystemColors.Window
        Me.ListLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListLines.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLines.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListLines.ItemHeight = 16
        Me.ListLines.Location = New System.Drawing.Point(9, 59)
        Me.ListLines.Name = "ListLines"
        Me.ListLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListLines.Size = New System.Drawing.Size(180, 52)
        Me.ListLines.TabIndex = 144
        '
        'EditAccountSIPProxy
        '
        Me.EditAccountSIPProxy.AcceptsReturn = True
        Me.EditAccountSIPProxy.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountSIPProxy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountSIPProxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountSIPProxy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountSIPProxy.Location = New System.Drawing.Point(597, 699)
        Me.EditAccountSIPProxy.MaxLength = 0
        Me.EditAccountSIPProxy.Name = "EditAccountSIPProxy"
        Me.EditAccountSIPProxy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountSIPProxy.Size = New System.Drawing.Size(121, 21)
        Me.EditAccountSIPProxy.TabIndex = 142
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(531, 699)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(70, 19)
        Me.Label7.TabIndex = 143
        Me.Label7.Text = "SIP Proxy:"
        '
        'EditAccountAuthLogin
        '
        Me.EditAccountAuthLogin.AcceptsReturn = True
        Me.EditAccountAuthLogin.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountAuthLogin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountAuthLogin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountAuthLogin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountAuthLogin.Location = New System.Drawing.Point(599, 629)
        Me.EditAccountAuthLogin.MaxLength = 0
        Me.EditAccountAuthLogin.Name = "EditAccountAuthLogin"
        Me.EditAccountAuthLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountAuthLogin.Size = New System.Drawing.Size(97, 21)
        Me.EditAccountAuthLogin.TabIndex = 138
        '
        'EditAccountDomain
        '
        Me.EditAccountDomain.AcceptsReturn = True
        Me.EditAccountDomain.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountDomain.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountDomain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountDomain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountDomain.Location = New System.Drawing.Point(597, 672)
        Me.EditAccountDomain.MaxLength = 0
        Me.EditAccountDomain.Name = "EditAccountDomain"
        Me.EditAccountDomain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountDomain.Size = New System.Drawing.Size(122, 21)
        Me.EditAccountDomain.TabIndex = 140
        '
        'EditAccountUserName
        '
        Me.EditAccountUserName.AcceptsReturn = True
        Me.EditAccountUserName.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountUserName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountUserName.Location = New System.Drawing.Point(599, 648)
        Me.EditAccountUserName.MaxLength = 0
        Me.EditAccountUserName.Name = "EditAccountUserName"
        Me.EditAccountUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountUserName.Size = New System.Drawing.Size(97, 21)
        Me.EditAccountUserName.TabIndex = 137
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(517, 632)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(80, 17)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = " Auth Login:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(534, 678)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Domain:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(547, 657)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(50, 21)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = " User:"
        '
        'CheckCaptureSoundDevice
        '
        Me.CheckCaptureSoundDevice.BackColor = System.Drawing.SystemColors.Control
        Me.CheckCaptureSoundDevice.Checked = True
        Me.CheckCaptureSoundDevice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckCaptureSoundDevice.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckCaptureSoundDevice.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCaptureSoundDevice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckCaptureSoundDevice.Location = New System.Drawing.Point(1365, 531)
        Me.CheckCaptureSoundDevice.Name = "CheckCaptureSoundDevice"
        Me.CheckCaptureSoundDevice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckCaptureSoundDevice.Size = New System.Drawing.Size(162, 17)
        Me.CheckCaptureSoundDevice.TabIndex = 8
        Me.CheckCaptureSoundDevice.Text = "Capture Sound Device"
        Me.CheckCaptureSoundDevice.UseVisualStyleBackColor = False
        '
        'EditTotalLine
        '
        Me.EditTotalLine.AcceptsReturn = True
        Me.EditTotalLine.BackColor = System.Drawing.SystemColors.Window
        Me.EditTotalLine.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditTotalLine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditTotalLine.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditTotalLine.Location = New System.Drawing.Point(488, 587)
        Me.EditTotalLine.MaxLength = 0
        Me.EditTotalLine.Name = "EditTotalLine"
        Me.EditTotalLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditTotalLine.Size = New System.Drawing.Size(28, 21)
        Me.EditTotalLine.TabIndex = 7
        Me.EditTotalLine.Text = "2"
        '
        'CheckRegisterToProxy
        '
        Me.CheckRegisterToProxy.BackColor = System.Drawing.SystemColors.Control
        Me.CheckRegisterToProxy.Checked = True
        Me.CheckRegisterToProxy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckRegisterToProxy.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckRegisterToProxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckRegisterToProxy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckRegisterToProxy.Location = New System.Drawing.Point(1365, 493)
        Me.CheckRegisterToProxy.Name = "CheckRegisterToProxy"
        Me.CheckRegisterToProxy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckRegisterToProxy.Size = New System.Drawing.Size(153, 17)
        Me.CheckRegisterToProxy.TabIndex = 7
        Me.CheckRegisterToProxy.Text = "Register to SIP Proxy"
        Me.CheckRegisterToProxy.UseVisualStyleBackColor = False
        '
        'ComboAudioIn
        '
        Me.ComboAudioIn.BackColor = System.Drawing.SystemColors.Window
        Me.ComboAudioIn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboAudioIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAudioIn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAudioIn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboAudioIn.Location = New System.Drawing.Point(1020, 578)
        Me.ComboAudioIn.Name = "ComboAudioIn"
        Me.ComboAudioIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboAudioIn.Size = New System.Drawing.Size(57, 21)
        Me.ComboAudioIn.TabIndex = 1
        '
        'ComboAudioOut
        '
        Me.ComboAudioOut.BackColor = System.Drawing.SystemColors.Window
        Me.ComboAudioOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboAudioOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAudioOut.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAudioOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboAudioOut.Location = New System.Drawing.Point(1020, 550)
        Me.ComboAudioOut.Name = "ComboAudioOut"
        Me.ComboAudioOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboAudioOut.Size = New System.Drawing.Size(68, 21)
        Me.ComboAudioOut.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(979, 553)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "Audio Out:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(955, 582)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(102, 17)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "Audio In:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(252, 602)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 20)
        Me.Button2.TabIndex = 130
        Me.Button2.Text = "Load INI"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ProgressTimer
        '
        Me.ProgressTimer.Interval = 20
        '
        'BtnDialPad8
        '
        Me.BtnDialPad8.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad8.FlatAppearance.BorderSize = 0
        Me.BtnDialPad8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad8.Location = New System.Drawing.Point(102, 227)
        Me.BtnDialPad8.Name = "BtnDialPad8"
        Me.BtnDialPad8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad8.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad8.TabIndex = 10
        Me.BtnDialPad8.Text = "   "
        Me.BtnDialPad8.UseVisualStyleBackColor = False
        '
        'BtnDialPad7
        '
        Me.BtnDialPad7.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad7.FlatAppearance.BorderSize = 0
        Me.BtnDialPad7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad7.Location = New System.Drawing.Point(31, 227)
        Me.BtnDialPad7.Name = "BtnDialPad7"
        Me.BtnDialPad7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad7.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad7.TabIndex = 9
        Me.BtnDialPad7.Text = "   "
        Me.BtnDialPad7.UseVisualStyleBackColor = False
        '
        'BtnDialPad6
        '
        Me.BtnDialPad6.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad6.FlatAppearance.BorderSize = 0
        Me.BtnDialPad6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad6.Location = New System.Drawing.Point(175, 196)
        Me.BtnDialPad6.Name = "BtnDialPad6"
        Me.BtnDialPad6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad6.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad6.TabIndex = 8
        Me.BtnDialPad6.Text = "   "
        Me.BtnDialPad6.UseVisualStyleBackColor = False
        '
        'BtnDialPad5
        '
        Me.BtnDialPad5.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad5.FlatAppearance.BorderSize = 0
        Me.BtnDialPad5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad5.Location = New System.Drawing.Point(102, 191)
        Me.BtnDialPad5.Name = "BtnDialPad5"
        Me.BtnDialPad5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad5.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad5.TabIndex = 7
        Me.BtnDialPad5.Text = "   "
        Me.BtnDialPad5.UseVisualStyleBackColor = False
        '
        'BtnDialPad4
        '
        Me.BtnDialPad4.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad4.FlatAppearance.BorderSize = 0
        Me.BtnDialPad4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad4.Location = New System.Drawing.Point(31, 191)
        Me.BtnDialPad4.Name = "BtnDialPad4"
        Me.BtnDialPad4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad4.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad4.TabIndex = 6
        Me.BtnDialPad4.Text = "   "
        Me.BtnDialPad4.UseVisualStyleBackColor = False
        '
        'BtnDialPad3
        '
        Me.BtnDialPad3.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad3.FlatAppearance.BorderSize = 0
        Me.BtnDialPad3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad3.Location = New System.Drawing.Point(175, 160)
        Me.BtnDialPad3.Name = "BtnDialPad3"
        Me.BtnDialPad3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad3.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad3.TabIndex = 5
        Me.BtnDialPad3.Text = "   "
        Me.BtnDialPad3.UseVisualStyleBackColor = False
        '
        'BtnDialPad2
        '
        Me.BtnDialPad2.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad2.FlatAppearance.BorderSize = 0
        Me.BtnDialPad2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad2.Location = New System.Drawing.Point(99, 155)
        Me.BtnDialPad2.Name = "BtnDialPad2"
        Me.BtnDialPad2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad2.Size = New System.Drawing.Size(54, 30)
        Me.BtnDialPad2.TabIndex = 4
        Me.BtnDialPad2.Text = "   "
        Me.BtnDialPad2.UseVisualStyleBackColor = False
        '
        'BtnDialPad1
        '
        Me.BtnDialPad1.BackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDialPad1.FlatAppearance.BorderSize = 0
        Me.BtnDialPad1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnDialPad1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad1.Location = New System.Drawing.Point(28, 154)
        Me.BtnDialPad1.Name = "BtnDialPad1"
        Me.BtnDialPad1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad1.Size = New System.Drawing.Size(57, 31)
        Me.BtnDialPad1.TabIndex = 3
        Me.BtnDialPad1.Text = "   "
        Me.BtnDialPad1.UseVisualStyleBackColor = False
        '
        'EditPhoneNo
        '
        Me.EditPhoneNo.AcceptsReturn = True
        Me.EditPhoneNo.BackColor = System.Drawing.Color.White
        Me.EditPhoneNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditPhoneNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditPhoneNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditPhoneNo.Location = New System.Drawing.Point(67, 42)
        Me.EditPhoneNo.MaxLength = 0
        Me.EditPhoneNo.Name = "EditPhoneNo"
        Me.EditPhoneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPhoneNo.Size = New System.Drawing.Size(129, 22)
        Me.EditPhoneNo.TabIndex = 1
        Me.EditPhoneNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnPlayPause
        '
        Me.BtnPlayPause.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayPause.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayPause.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayPause.Location = New System.Drawing.Point(614, 573)
        Me.BtnPlayPause.Name = "BtnPlayPause"
        Me.BtnPlayPause.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayPause.Size = New System.Drawing.Size(56, 25)
        Me.BtnPlayPause.TabIndex = 8
        Me.BtnPlayPause.Text = "Pause"
        Me.BtnPlayPause.UseVisualStyleBackColor = False
        '
        'BtnPlayStop
        '
        Me.BtnPlayStop.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayStop.Location = New System.Drawing.Point(68, 310)
        Me.BtnPlayStop.Name = "BtnPlayStop"
        Me.BtnPlayStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayStop.Size = New System.Drawing.Size(81, 27)
        Me.BtnPlayStop.TabIndex = 7
        Me.BtnPlayStop.Text = "Stop"
        Me.BtnPlayStop.UseVisualStyleBackColor = False
        '
        'BtnPlayForward
        '
        Me.BtnPlayForward.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayForward.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayForward.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayForward.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayForward.Location = New System.Drawing.Point(695, 576)
        Me.BtnPlayForward.Name = "BtnPlayForward"
        Me.BtnPlayForward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayForward.Size = New System.Drawing.Size(32, 25)
        Me.BtnPlayForward.TabIndex = 5
        Me.BtnPlayForward.Text = ">>"
        Me.BtnPlayForward.UseVisualStyleBackColor = False
        '
        'BtnPlayRewind
        '
        Me.BtnPlayRewind.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayRewind.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayRewind.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayRewind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayRewind.Location = New System.Drawing.Point(673, 576)
        Me.BtnPlayRewind.Name = "BtnPlayRewind"
        Me.BtnPlayRewind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayRewind.Size = New System.Drawing.Size(25, 25)
        Me.BtnPlayRewind.TabIndex = 4
        Me.BtnPlayRewind.Text = "<<"
        Me.BtnPlayRewind.UseVisualStyleBackColor = False
        '
        'BtnStartPlay
        '
        Me.BtnStartPlay.BackColor = System.Drawing.SystemColors.Control
        Me.BtnStartPlay.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnStartPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStartPlay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnStartPlay.Location = New System.Drawing.Point(160, 310)
        Me.BtnStartPlay.Name = "BtnStartPlay"
        Me.BtnStartPlay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnStartPlay.Size = New System.Drawing.Size(86, 27)
        Me.BtnStartPlay.TabIndex = 6
        Me.BtnStartPlay.Text = "Play"
        Me.BtnStartPlay.UseVisualStyleBackColor = False
        '
        'EditPlayFileName
        '
        Me.EditPlayFileName.AcceptsReturn = True
        Me.EditPlayFileName.BackColor = System.Drawing.SystemColors.Window
        Me.EditPlayFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditPlayFileName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditPlayFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditPlayFileName.Location = New System.Drawing.Point(6, 42)
        Me.EditPlayFileName.MaxLength = 0
        Me.EditPlayFileName.Name = "EditPlayFileName"
        Me.EditPlayFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPlayFileName.Size = New System.Drawing.Size(197, 21)
        Me.EditPlayFileName.TabIndex = 2
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.EditPlayFileName)
        Me.Frame9.Controls.Add(Me.BtnSetPlayFile)
        Me.Frame9.Controls.Add(Me.Label9)
        Me.Frame9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(1115, 493)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(209, 76)
        Me.Frame9.TabIndex = 113
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Play wave (.wav)"
        '
        'BtnSetPlayFile
        '
        Me.BtnSetPlayFile.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSetPlayFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSetPlayFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetPlayFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSetPlayFile.Location = New System.Drawing.Point(136, 12)
        Me.BtnSetPlayFile.Name = "BtnSetPlayFile"
        Me.BtnSetPlayFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSetPlayFile.Size = New System.Drawing.Size(57, 25)
        Me.BtnSetPlayFile.TabIndex = 3
        Me.BtnSetPlayFile.Text = "Set"
        Me.BtnSetPlayFile.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "File (.wav)"
        '
        'CheckPlayListen
        '
        Me.CheckPlayListen.BackColor = System.Drawing.SystemColors.Control
        Me.CheckPlayListen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckPlayListen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPlayListen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckPlayListen.Location = New System.Drawing.Point(10, 344)
        Me.CheckPlayListen.Name = "CheckPlayListen"
        Me.CheckPlayListen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckPlayListen.Size = New System.Drawing.Size(59, 17)
        Me.CheckPlayListen.TabIndex = 1
        Me.CheckPlayListen.Text = "Listen"
        Me.CheckPlayListen.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.CheckAGC)
        Me.Frame5.Controls.Add(Me.CheckMicBoost)
        Me.Frame5.Controls.Add(Me.CheckEchoCancel)
        Me.Frame5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(520, 611)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(176, 17)
        Me.Frame5.TabIndex = 21
        Me.Frame5.TabStop = False
        Me.Frame5.Text = " Other Settings "
        '
        'CheckAGC
        '
        Me.CheckAGC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAGC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAGC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAGC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAGC.Location = New System.Drawing.Point(8, 40)
        Me.CheckAGC.Name = "CheckAGC"
        Me.CheckAGC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAGC.Size = New System.Drawing.Size(169, 17)
        Me.CheckAGC.TabIndex = 1
        Me.CheckAGC.Text = "AGC (Auto Gain Control)"
        Me.CheckAGC.UseVisualStyleBackColor = False
        '
        'CheckMicBoost
        '
        Me.CheckMicBoost.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMicBoost.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMicBoost.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMicBoost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMicBoost.Location = New System.Drawing.Point(8, 61)
        Me.CheckMicBoost.Name = "CheckMicBoost"
        Me.CheckMicBoost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMicBoost.Size = New System.Drawing.Size(161, 17)
        Me.CheckMicBoost.TabIndex = 2
        Me.CheckMicBoost.Text = "Mic Boost"
        Me.CheckMicBoost.UseVisualStyleBackColor = False
        '
        'CheckEchoCancel
        '
        Me.CheckEchoCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CheckEchoCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckEchoCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEchoCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckEchoCancel.Location = New System.Drawing.Point(8, 19)
        Me.CheckEchoCancel.Name = "CheckEchoCancel"
        Me.CheckEchoCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckEchoCancel.Size = New System.Drawing.Size(163, 17)
        Me.CheckEchoCancel.TabIndex = 0
        Me.CheckEchoCancel.Text = "Echo/Noise Cancellation"
        Me.CheckEchoCancel.UseVisualStyleBackColor = False
        '
        'CheckG711A
        '
        Me.CheckG711A.BackColor = System.Drawing.SystemColors.Control
        Me.CheckG711A.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckG711A.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckG711A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckG711A.Location = New System.Drawing.Point(103, 26)
        Me.CheckG711A.Name = "CheckG711A"
        Me.CheckG711A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckG711A.Size = New System.Drawing.Size(98, 17)
        Me.CheckG711A.TabIndex = 3
        Me.CheckG711A.Text = "G711 A-LAW"
        Me.CheckG711A.UseVisualStyleBackColor = False
        '
        'CheckiLBC
        '
        Me.CheckiLBC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckiLBC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckiLBC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckiLBC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckiLBC.Location = New System.Drawing.Point(11, 47)
        Me.CheckiLBC.Name = "CheckiLBC"
        Me.CheckiLBC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckiLBC.Size = New System.Drawing.Size(57, 17)
        Me.CheckiLBC.TabIndex = 1
        Me.CheckiLBC.Text = "iLBC"
        Me.CheckiLBC.UseVisualStyleBackColor = False
        '
        'CheckGSM610
        '
        Me.CheckGSM610.BackColor = System.Drawing.SystemColors.Control
        Me.CheckGSM610.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckGSM610.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckGSM610.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckGSM610.Location = New System.Drawing.Point(11, 26)
        Me.CheckGSM610.Name = "CheckGSM610"
        Me.CheckGSM610.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckGSM610.Size = New System.Drawing.Size(81, 17)
        Me.CheckGSM610.TabIndex = 0
        Me.CheckGSM610.Text = "GSM 6.10"
        Me.CheckGSM610.UseVisualStyleBackColor = False
        '
        'TimerTick
        '
        Me.TimerTick.Interval = 1000
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.CheckMuteLineMIC)
        Me.Frame6.Controls.Add(Me.CheckG729)
        Me.Frame6.Controls.Add(Me.CheckG711U)
        Me.Frame6.Controls.Add(Me.CheckMuteLineSPK)
        Me.Frame6.Controls.Add(Me.CheckG711A)
        Me.Frame6.Controls.Add(Me.CheckiLBC)
        Me.Frame6.Controls.Add(Me.CheckGSM610)
        Me.Frame6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(17, 699)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(169, 21)
        Me.Frame6.TabIndex = 24
        Me.Frame6.TabStop = False
        Me.Frame6.Text = " Supported Voice Codecs "
        '
        'CheckG729
        '
        Me.CheckG729.BackColor = System.Drawing.SystemColors.Control
        Me.CheckG729.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckG729.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckG729.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckG729.Location = New System.Drawing.Point(11, 70)
        Me.CheckG729.Name = "CheckG729"
        Me.CheckG729.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckG729.Size = New System.Drawing.Size(57, 17)
        Me.CheckG729.TabIndex = 2
        Me.CheckG729.Text = "G729"
        Me.CheckG729.UseVisualStyleBackColor = False
        '
        'CheckG711U
        '
        Me.CheckG711U.BackColor = System.Drawing.SystemColors.Control
        Me.CheckG711U.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckG711U.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckG711U.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckG711U.Location = New System.Drawing.Point(103, 47)
        Me.CheckG711U.Name = "CheckG711U"
        Me.CheckG711U.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckG711U.Size = New System.Drawing.Size(98, 17)
        Me.CheckG711U.TabIndex = 4
        Me.CheckG711U.Text = "G711 U-LAW"
        Me.CheckG711U.UseVisualStyleBackColor = False
        '
        'Frame15
        '
        Me.Frame15.BackColor = System.Drawing.SystemColors.Control
        Me.Frame15.Controls.Add(Me.ComboMyChatStatus)
        Me.Frame15.Controls.Add(Me.BtnAddChatContact)
        Me.Frame15.Controls.Add(Me.BtnRemoveChatContact)
        Me.Frame15.Controls.Add(Me.EditChatContact)
        Me.Frame15.Controls.Add(Me.ListChatContact)
        Me.Frame15.Controls.Add(Me.Label19)
        Me.Frame15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame15.Location = New System.Drawing.Point(13, 626)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame15.Size = New System.Drawing.Size(190, 23)
    End Sub
End Class
