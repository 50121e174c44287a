Partial Public Class MainForm

    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        '
        'Frame15
        '
        Me.Frame15.TabIndex = 123
        Me.Frame15.TabStop = False
        Me.Frame15.Text = " Add Chat Contact "
        '
        'ComboMyChatStatus
        '
        Me.ComboMyChatStatus.BackColor = System.Drawing.SystemColors.Window
        Me.ComboMyChatStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboMyChatStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMyChatStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMyChatStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboMyChatStatus.Location = New System.Drawing.Point(80, 192)
        Me.ComboMyChatStatus.Name = "ComboMyChatStatus"
        Me.ComboMyChatStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboMyChatStatus.Size = New System.Drawing.Size(118, 21)
        Me.ComboMyChatStatus.TabIndex = 114
        '
        'BtnAddChatContact
        '
        Me.BtnAddChatContact.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAddChatContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAddChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddChatContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAddChatContact.Location = New System.Drawing.Point(8, 155)
        Me.BtnAddChatContact.Name = "BtnAddChatContact"
        Me.BtnAddChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAddChatContact.Size = New System.Drawing.Size(89, 31)
        Me.BtnAddChatContact.TabIndex = 113
        Me.BtnAddChatContact.Text = "Add"
        Me.BtnAddChatContact.UseVisualStyleBackColor = False
        '
        'BtnRemoveChatContact
        '
        Me.BtnRemoveChatContact.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRemoveChatContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRemoveChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemoveChatContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRemoveChatContact.Location = New System.Drawing.Point(113, 155)
        Me.BtnRemoveChatContact.Name = "BtnRemoveChatContact"
        Me.BtnRemoveChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRemoveChatContact.Size = New System.Drawing.Size(85, 31)
        Me.BtnRemoveChatContact.TabIndex = 112
        Me.BtnRemoveChatContact.Text = "Remove"
        Me.BtnRemoveChatContact.UseVisualStyleBackColor = False
        '
        'EditChatContact
        '
        Me.EditChatContact.AcceptsReturn = True
        Me.EditChatContact.BackColor = System.Drawing.SystemColors.Window
        Me.EditChatContact.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditChatContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditChatContact.Location = New System.Drawing.Point(8, 128)
        Me.EditChatContact.MaxLength = 0
        Me.EditChatContact.Name = "EditChatContact"
        Me.EditChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditChatContact.Size = New System.Drawing.Size(190, 21)
        Me.EditChatContact.TabIndex = 111
        '
        'ListChatContact
        '
        Me.ListChatContact.BackColor = System.Drawing.SystemColors.Window
        Me.ListChatContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChatContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListChatContact.Location = New System.Drawing.Point(8, 16)
        Me.ListChatContact.Name = "ListChatContact"
        Me.ListChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListChatContact.Size = New System.Drawing.Size(190, 108)
        Me.ListChatContact.TabIndex = 110
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 195)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(73, 14)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "My Status:"
        '
        'Frame14
        '
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me.EditSendChatMsg)
        Me.Frame14.Controls.Add(Me.EditSendChatUserName)
        Me.Frame14.Controls.Add(Me.BtnSendChatMsg)
        Me.Frame14.Controls.Add(Me.ListChatMsg)
        Me.Frame14.Controls.Add(Me.LabelChatTyping)
        Me.Frame14.Controls.Add(Me.Label15)
        Me.Frame14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame14.Location = New System.Drawing.Point(12, 651)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(189, 22)
        Me.Frame14.TabIndex = 122
        Me.Frame14.TabStop = False
        Me.Frame14.Text = " Chat Message(s) "
        '
        'EditSendChatMsg
        '
        Me.EditSendChatMsg.AcceptsReturn = True
        Me.EditSendChatMsg.BackColor = System.Drawing.SystemColors.Window
        Me.EditSendChatMsg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSendChatMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSendChatMsg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSendChatMsg.Location = New System.Drawing.Point(96, 168)
        Me.EditSendChatMsg.MaxLength = 0
        Me.EditSendChatMsg.Name = "EditSendChatMsg"
        Me.EditSendChatMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSendChatMsg.Size = New System.Drawing.Size(104, 21)
        Me.EditSendChatMsg.TabIndex = 107
        '
        'EditSendChatUserName
        '
        Me.EditSendChatUserName.AcceptsReturn = True
        Me.EditSendChatUserName.BackColor = System.Drawing.SystemColors.Window
        Me.EditSendChatUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSendChatUserName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSendChatUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSendChatUserName.Location = New System.Drawing.Point(96, 136)
        Me.EditSendChatUserName.MaxLength = 0
        Me.EditSendChatUserName.Name = "EditSendChatUserName"
        Me.EditSendChatUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSendChatUserName.Size = New System.Drawing.Size(104, 21)
        Me.EditSendChatUserName.TabIndex = 105
        '
        'BtnSendChatMsg
        '
        Me.BtnSendChatMsg.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSendChatMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSendChatMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSendChatMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSendChatMsg.Location = New System.Drawing.Point(8, 160)
        Me.BtnSendChatMsg.Name = "BtnSendChatMsg"
        Me.BtnSendChatMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSendChatMsg.Size = New System.Drawing.Size(81, 31)
        Me.BtnSendChatMsg.TabIndex = 104
        Me.BtnSendChatMsg.Text = "Send"
        Me.BtnSendChatMsg.UseVisualStyleBackColor = False
        '
        'ListChatMsg
        '
        Me.ListChatMsg.BackColor = System.Drawing.SystemColors.Window
        Me.ListChatMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListChatMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChatMsg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListChatMsg.Location = New System.Drawing.Point(8, 16)
        Me.ListChatMsg.Name = "ListChatMsg"
        Me.ListChatMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListChatMsg.Size = New System.Drawing.Size(192, 108)
        Me.ListChatMsg.TabIndex = 103
        '
        'LabelChatTyping
        '
        Me.LabelChatTyping.BackColor = System.Drawing.SystemColors.Control
        Me.LabelChatTyping.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelChatTyping.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChatTyping.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelChatTyping.Location = New System.Drawing.Point(8, 200)
        Me.LabelChatTyping.Name = "LabelChatTyping"
        Me.LabelChatTyping.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelChatTyping.Size = New System.Drawing.Size(192, 17)
        Me.LabelChatTyping.TabIndex = 108
        Me.LabelChatTyping.Text = "Typing"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(75, 17)
        Me.Label15.TabIndex = 106
        Me.Label15.Text = "User Name:"
        '
        'Frame16
        '
        Me.Frame16.BackColor = System.Drawing.SystemColors.Control
        Me.Frame16.Controls.Add(Me.CheckAllowSpeakConf)
        Me.Frame16.Controls.Add(Me.CheckAllowListenConf)
        Me.Frame16.Controls.Add(Me.CheckStartConf)
        Me.Frame16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame16.Location = New System.Drawing.Point(12, 600)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame16.Size = New System.Drawing.Size(198, 20)
        Me.Frame16.TabIndex = 124
        Me.Frame16.TabStop = False
        Me.Frame16.Text = " Multi Calls Conference "
        '
        'CheckAllowSpeakConf
        '
        Me.CheckAllowSpeakConf.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAllowSpeakConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAllowSpeakConf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAllowSpeakConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAllowSpeakConf.Location = New System.Drawing.Point(8, 72)
        Me.CheckAllowSpeakConf.Name = "CheckAllowSpeakConf"
        Me.CheckAllowSpeakConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAllowSpeakConf.Size = New System.Drawing.Size(195, 17)
        Me.CheckAllowSpeakConf.TabIndex = 119
        Me.CheckAllowSpeakConf.Text = "Allow to Speak in Conference"
        Me.CheckAllowSpeakConf.UseVisualStyleBackColor = False
        '
        'CheckAllowListenConf
        '
        Me.CheckAllowListenConf.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAllowListenConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAllowListenConf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAllowListenConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAllowListenConf.Location = New System.Drawing.Point(8, 48)
        Me.CheckAllowListenConf.Name = "CheckAllowListenConf"
        Me.CheckAllowListenConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAllowListenConf.Size = New System.Drawing.Size(201, 17)
        Me.CheckAllowListenConf.TabIndex = 118
        Me.CheckAllowListenConf.Text = "Allow to Listen the Conference"
        Me.CheckAllowListenConf.UseVisualStyleBackColor = False
        '
        'CheckStartConf
        '
        Me.CheckStartConf.BackColor = System.Drawing.SystemColors.Control
        Me.CheckStartConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckStartConf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckStartConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckStartConf.Location = New System.Drawing.Point(8, 24)
        Me.CheckStartConf.Name = "CheckStartConf"
        Me.CheckStartConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckStartConf.Size = New System.Drawing.Size(124, 17)
        Me.CheckStartConf.TabIndex = 117
        Me.CheckStartConf.Text = "Start Conference"
        Me.CheckStartConf.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.CheckForwardCall)
        Me.GroupBox3.Controls.Add(Me.EditForwardCallPhoneNo)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(878, 636)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(210, 69)
        Me.GroupBox3.TabIndex = 127
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Call Forwarding"
        '
        'CheckForwardCall
        '
        Me.CheckForwardCall.BackColor = System.Drawing.SystemColors.Control
        Me.CheckForwardCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckForwardCall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckForwardCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckForwardCall.Location = New System.Drawing.Point(136, 14)
        Me.CheckForwardCall.Name = "CheckForwardCall"
        Me.CheckForwardCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckForwardCall.Size = New System.Drawing.Size(64, 17)
        Me.CheckForwardCall.TabIndex = 70
        Me.CheckForwardCall.Text = "Enable"
        Me.CheckForwardCall.UseVisualStyleBackColor = False
        '
        'EditForwardCallPhoneNo
        '
        Me.EditForwardCallPhoneNo.AcceptsReturn = True
        Me.EditForwardCallPhoneNo.BackColor = System.Drawing.SystemColors.Window
        Me.EditForwardCallPhoneNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditForwardCallPhoneNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditForwardCallPhoneNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditForwardCallPhoneNo.Location = New System.Drawing.Point(8, 37)
        Me.EditForwardCallPhoneNo.MaxLength = 0
        Me.EditForwardCallPhoneNo.Name = "EditForwardCallPhoneNo"
        Me.EditForwardCallPhoneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditForwardCallPhoneNo.Size = New System.Drawing.Size(192, 21)
        Me.EditForwardCallPhoneNo.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(67, 17)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Phone No:"
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(878, 550)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(103, 19)
        Me.btnCopy.TabIndex = 128
        Me.btnCopy.Text = "Copy To Clipboard"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(588, 386)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(103, 20)
        Me.btnRead.TabIndex = 129
        Me.btnRead.Text = "Read Clipboard"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(252, 649)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(101, 21)
        Me.btnClear.TabIndex = 130
        Me.btnClear.Text = "Clear Clipboard"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'clipboard
        '
        Me.clipboard.Enabled = True
        Me.clipboard.Interval = 500
        '
        'BtnHold
        '
        Me.BtnHold.BackColor = System.Drawing.Color.Transparent
        Me.BtnHold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnHold.FlatAppearance.BorderSize = 0
        Me.BtnHold.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnHold.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnHold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHold.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHold.Location = New System.Drawing.Point(31, 307)
        Me.BtnHold.Name = "BtnHold"
        Me.BtnHold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnHold.Size = New System.Drawing.Size(43, 27)
        Me.BtnHold.TabIndex = 133
        Me.BtnHold.Text = "   "
        Me.BtnHold.UseVisualStyleBackColor = False
        '
        'BtnUnHold
        '
        Me.BtnUnHold.BackColor = System.Drawing.Color.Transparent
        Me.BtnUnHold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUnHold.FlatAppearance.BorderSize = 0
        Me.BtnUnHold.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BtnUnHold.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BtnUnHold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUnHold.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUnHold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnUnHold.Location = New System.Drawing.Point(190, 307)
        Me.BtnUnHold.Name = "BtnUnHold"
        Me.BtnUnHold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnUnHold.Size = New System.Drawing.Size(52, 27)
        Me.BtnUnHold.TabIndex = 132
        Me.BtnUnHold.Text = "   "
        Me.BtnUnHold.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(249, 623)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(89, 22)
        Me.Button6.TabIndex = 136
        Me.Button6.Text = "Auto Load"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'StartUpTimer
        '
        Me.StartUpTimer.Interval = 1000
        '
        'SettingsClick
        '
        Me.SettingsClick.BackColor = System.Drawing.Color.Transparent
        Me.SettingsClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SettingsClick.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.SettingsClick.FlatAppearance.BorderSize = 0
        Me.SettingsClick.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SettingsClick.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SettingsClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SettingsClick.Location = New System.Drawing.Point(114, 390)
        Me.SettingsClick.Name = "SettingsClick"
        Me.SettingsClick.Size = New System.Drawing.Size(42, 38)
        Me.SettingsClick.TabIndex = 137
        Me.SettingsClick.UseVisualStyleBackColor = False
        '
        'TransferPush
        '
        Me.TransferPush.BackColor = System.Drawing.Color.Transparent
        Me.TransferPush.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TransferPush.FlatAppearance.BorderSize = 0
        Me.TransferPush.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.TransferPush.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.TransferPush.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TransferPush.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransferPush.ForeColor = System.Drawing.Color.Transparent
        Me.TransferPush.Location = New System.Drawing.Point(186, 82)
        Me.TransferPush.Name = "TransferPush"
        Me.TransferPush.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TransferPush.Size = New System.Drawing.Size(61, 25)
        Me.TransferPush.TabIndex = 143
        Me.TransferPush.UseVisualStyleBackColor = False
        '
        'ClickCheck
        '
        Me.ClickCheck.AutoSize = True
        Me.ClickCheck.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClickCheck.ForeColor = System.Drawing.Color.Gray
        Me.ClickCheck.Location = New System.Drawing.Point(97, 127)
        Me.ClickCheck.Name = "ClickCheck"
        Me.ClickCheck.Size = New System.Drawing.Size(78, 17)
        Me.ClickCheck.TabIndex = 144
        Me.ClickCheck.Text = "Click to call"
        Me.ClickCheck.UseVisualStyleBackColor = True
        '
        'Statustxt
        '
        Me.Statustxt.BackColor = System.Drawing.Color.Black
        Me.Statustxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Statustxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Statustxt.ForeColor = System.Drawing.Color.White
        Me.Statustxt.Location = New System.Drawing.Point(-1, 5)
        Me.Statustxt.Multiline = True
        Me.Statustxt.Name = "Statustxt"
        Me.Statustxt.Size = New System.Drawing.Size(270, 17)
        Me.Statustxt.TabIndex = 145
        Me.Statustxt.Text = "Off Line..."
        Me.Statustxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Transparent
        Me.Button4.Location = New System.Drawing.Point(219, 389)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(37, 40)
        Me.Button4.TabIndex = 146
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GetVoiceMail
        '
        Me.GetVoiceMail.BackColor = System.Drawing.Color.Transparent
        Me.GetVoiceMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GetVoiceMail.FlatAppearance.BorderSize = 0
        Me.GetVoiceMail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.GetVoiceMail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.GetVoiceMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetVoiceMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetVoiceMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetVoiceMail.Image = CType(resources.GetObject("GetVoiceMail.Image"), System.Drawing.Image)
        Me.GetVoiceMail.Location = New System.Drawing.Point(225, 117)
        Me.GetVoiceMail.Name = "GetVoiceMail"
        Me.GetVoiceMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetVoiceMail.Size = New System.Drawing.Size(39, 29)
        Me.GetVoiceMail.TabIndex = 147
        Me.GetVoiceMail.Text = "   "
        Me.GetVoiceMail.UseVisualStyleBackColor = False
        '
        'RedialClick
        '
        Me.RedialClick.BackColor = System.Drawing.Color.Transparent
        Me.RedialClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RedialClick.FlatAppearance.BorderSize = 0
        Me.RedialClick.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.RedialClick.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.RedialClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RedialClick.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RedialClick.ForeColor = System.Drawing.Color.Transparent
        Me.RedialClick.Image = CType(resources.GetObject("RedialClick.Image"), System.Drawing.Image)
        Me.RedialClick.Location = New System.Drawing.Point(9, 115)
        Me.RedialClick.Name = "RedialClick"
        Me.RedialClick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RedialClick.Size = New System.Drawing.Size(36, 29)
        Me.RedialClick.TabIndex = 148
        Me.RedialClick.Text = "   "
        Me.RedialClick.UseVisualStyleBackColor = False
        '
        'timetick
        '
        Me.timetick.Interval = 1000
        '
        'dateLab
        '
        Me.dateLab.AutoSize = True
        Me.dateLab.BackColor = System.Drawing.Color.Transparent
        Me.dateLab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLab.Location = New System.Drawing.Point(1190, 632)
        Me.dateLab.Name = "dateLab"
        Me.dateLab.Size = New System.Drawing.Size(33, 14)
        Me.dateLab.TabIndex = 150
        Me.dateLab.Text = "DATE"
        '
        'calllenLab
        '
        Me.calllenLab.AutoSize = True
        Me.calllenLab.BackColor = System.Drawing.Color.Transparent
        Me.calllenLab.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calllenLab.Location = New System.Drawing.Point(455, 538)
        Me.calllenLab.Name = "calllenLab"
        Me.calllenLab.Size = New System.Drawing.Size(13, 14)
        Me.calllenLab.TabIndex = 151
        Me.calllenLab.Text = "0"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MorePanel
        '
        Me.MorePanel.BackColor = System.Drawing.Color.Black
        Me.MorePanel.BackgroundImage = CType(resources.GetObject("MorePanel.BackgroundImage"), System.Drawing.Image)
        Me.MorePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MorePanel.Controls.Add(Me.CustomCmd)
        Me.MorePanel.Controls.Add(Me.helpCmd)
        Me.MorePanel.Controls.Add(Me.PlayFolderClick)
        Me.MorePanel.Controls.Add(Me.CallLogOut)
        Me.MorePanel.Controls.Add(Me.Less1Click)
        Me.MorePanel.Location = New System.Drawing.Point(269, 382)
        Me.MorePanel.Name = "MorePanel"
        Me.MorePanel.Size = New System.Drawing.Size(261, 93)
        Me.MorePanel.TabIndex = 152
        '
        'CustomCmd
        '
        Me.CustomCmd.BackColor = System.Drawing.Color.Transparent
        Me.CustomCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CustomCmd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CustomCmd.FlatAppearance.BorderSize = 0
        Me.CustomCmd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CustomCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CustomCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CustomCmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomCmd.ForeColor = System.Drawing.Color.White
        Me.CustomCmd.Location = New System.Drawing.Point(172, 6)
        Me.CustomCmd.Name = "CustomCmd"
        Me.CustomCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CustomCmd.Size = New System.Drawing.Size(48, 34)
        Me.CustomCmd.TabIndex = 156
        Me.CustomCmd.UseVisualStyleBackColor = False
        '
        'helpCmd
        '
        Me.helpCmd.BackColor = System.Drawing.Color.Transparent
        Me.helpCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.helpCmd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.helpCmd.FlatAppearance.BorderSize = 0
        Me.helpCmd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.helpCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.helpCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpCmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpCmd.ForeColor = System.Drawing.Color.White
        Me.helpCmd.Location = New System.Drawing.Point(215, 7)
        Me.helpCmd.Name = "helpCmd"
        Me.helpCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.helpCmd.Size = New System.Drawing.Size(48, 40)
        Me.helpCmd.TabIndex = 155
        Me.helpCmd.UseVisualStyleBackColor = False
        '
        'PlayFolderClick
        '
        Me.PlayFolderClick.BackColor = System.Drawing.Color.Transparent
        Me.PlayFolderClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlayFolderClick.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.PlayFolderClick.FlatAppearance.BorderSize = 0
        Me.PlayFolderClick.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PlayFolderClick.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PlayFolderClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PlayFolderClick.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayFolderClick.ForeColor = System.Drawing.Color.White
        Me.PlayFolderClick.Location = New System.Drawing.Point(118, 8)
        Me.PlayFolderClick.Name = "PlayFolderClick"
        Me.PlayFolderClick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlayFolderClick.Size = New System.Drawing.Size(48, 40)
        Me.PlayFolderClick.TabIndex = 154
        Me.PlayFolderClick.UseVisualStyleBackColor = False
        '
        'CallLogOut
        '
        Me.CallLogOut.BackColor = System.Drawing.Color.Transparent
        Me.CallLogOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CallLogOut.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CallLogOut.FlatAppearance.BorderSize = 0
        Me.CallLogOut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CallLogOut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CallLogOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CallLogOut.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallLogOut.ForeColor = System.Drawing.Color.White
        Me.CallLogOut.Location = New System.Drawing.Point(62, 7)
        Me.CallLogOut.Name = "CallLogOut"
        Me.CallLogOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CallLogOut.Size = New System.Drawing.Size(48, 40)
        Me.CallLogOut.TabIndex = 152
        Me.CallLogOut.UseVisualStyleBackColor = False
        '
        'Less1Click
        '
        Me.Less1Click.BackColor = System.Drawing.Color.Transparent
        Me.Less1Click.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Less1Click.FlatAppearance.BorderSize = 0
        Me.Less1Click.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Less1Click.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Less1Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Less1Click.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Less1Click.ForeColor = System.Drawing.Color.Transparent
        Me.Less1Click.Location = New System.Drawing.Point(8, 2)
        Me.Less1Click.Name = "Less1Click"
        Me.Less1Click.Size = New System.Drawing.Size(52, 44)
        Me.Less1Click.TabIndex = 151
        Me.Less1Click.UseVisualStyleBackColor = False
        '
        'recordClick
        '
        Me.recordClick.BackColor = System.Drawing.Color.Transparent
        Me.recordClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.recordClick.Enabled = False
        Me.recordClick.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.recordClick.FlatAppearance.BorderSize = 0
        Me.recordClick.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.recordClick.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.recordClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recordClick.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordClick.ForeColor = System.Drawing.Color.White
        Me.recordClick.Location = New System.Drawing.Point(5, 386)
        Me.recordClick.Name = "recordClick"
        Me.recordClick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.recordClick.Size = New System.Drawing.Size(48, 34)
        Me.recordClick.TabIndex = 153
        Me.recordClick.UseVisualStyleBackColor = False
        '
        'TransferPanel
        '
        Me.TransferPanel.Controls.Add(Me.editTranfer)
        Me.TransferPanel.Controls.Add(Me.popRecCmd)
        Me.TransferPanel.Controls.Add(Me.HangUpTran1)
        Me.TransferPanel.Controls.Add(Me.HangupLine2)
        Me.TransferPanel.Controls.Add(Me.CloseTranPan)
        Me.TransferPanel.Controls.Add(Me.CallTranClick)
        Me.TransferPanel.Controls.Add(Me.ListLines)
        Me.TransferPanel.Controls.Add(Me.ComboBox1)
        Me.TransferPanel.Controls.Add(Me.BtnTransferCall)
        Me.TransferPanel.Controls.Add(Me.EditTransferPhoneNo)
        Me.TransferPanel.Controls.Add(Me.BtnConsultTransfer)
        Me.TransferPanel.Location = New System.Drawing.Point(1069, 150)
        Me.TransferPanel.Name = "TransferPanel"
        Me.TransferPanel.Size = New System.Drawing.Size(257, 165)
        Me.TransferPanel.TabIndex = 154
        '
        'editTranfer
        '
        Me.editTranfer.BackColor = System.Drawing.SystemColors.Control
        Me.editTranfer.Cursor = System.Windows.Forms.Cursors.Default
        Me.editTranfer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.editTranfer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editTranfer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editTranfer.Location = New System.Drawing.Point(198, 32)
        Me.editTranfer.Name = "editTranfer"
        Me.editTranfer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editTranfer.Size = New System.Drawing.Size(51, 21)
        Me.editTranfer.TabIndex = 150
        Me.editTranfer.Text = "Edit"
        Me.editTranfer.UseVisualStyleBackColor = False
        '
        'popRecCmd
        '
        Me.popRecCmd.BackColor = System.Drawing.SystemColors.Control
        Me.popRecCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.popRecCmd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.popRecCmd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.popRecCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.popRecCmd.Location = New System.Drawing.Point(7, 121)
        Me.popRecCmd.Name = "popRecCmd"
        Me.popRecCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.popRecCmd.Size = New System.Drawing.Size(51, 28)
        Me.popRecCmd.TabIndex = 149
        Me.popRecCmd.Text = "3-Way"
        Me.popRecCmd.UseVisualStyleBackColor = False
        '
        'HangUpTran1
        '
        Me.HangUpTran1.BackColor = System.Drawing.SystemColors.Control
        Me.HangUpTran1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.HangUpTran1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HangUpTran1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HangUpTran1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HangUpTran1.Image = CType(resources.GetObject("HangUpTran1.Image"), System.Drawing.Image)
        Me.HangUpTran1.Location = New System.Drawing.Point(195, 59)
        Me.HangUpTran1.Name = "HangUpTran1"
        Me.HangUpTran1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HangUpTran1.Size = New System.Drawing.Size(54, 22)
        Me.HangUpTran1.TabIndex = 148
        Me.HangUpTran1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.HangUpTran1.UseVisualStyleBackColor = False
        '
        'HangupLine2
        '
        Me.HangupLine2.BackColor = System.Drawing.SystemColors.Control
        Me.HangupLine2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.HangupLine2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HangupLine2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HangupLine2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HangupLine2.Image = CType(resources.GetObject("HangupLine2.Image"), System.Drawing.Image)
        Me.HangupLine2.Location = New System.Drawing.Point(195, 88)
        Me.HangupLine2.Name = "HangupLine2"
        Me.HangupLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HangupLine2.Size = New System.Drawing.Size(54, 22)
        Me.HangupLine2.TabIndex = 147
        Me.HangupLine2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.HangupLine2.UseVisualStyleBackColor = False
        '
        'CloseTranPan
        '
        Me.CloseTranPan.BackColor = System.Drawing.Color.LightGray
        Me.CloseTranPan.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseTranPan.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CloseTranPan.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseTranPan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseTranPan.Location = New System.Drawing.Point(198, 3)
        Me.CloseTranPan.Name = "CloseTranPan"
        Me.CloseTranPan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseTranPan.Size = New System.Drawing.Size(51, 21)
        Me.CloseTranPan.TabIndex = 146
        Me.CloseTranPan.Text = "Hide"
        Me.CloseTranPan.UseVisualStyleBackColor = False
        '
        'CallTranClick
        '
        Me.CallTranClick.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CallTranClick.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallTranClick.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallTranClick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CallTranClick.Location = New System.Drawing.Point(195, 120)
        Me.CallTranClick.Name = "CallTranClick"
        Me.CallTranClick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CallTranClick.Size = New System.Drawing.Size(54, 28)
        Me.CallTranClick.TabIndex = 145
        Me.CallTranClick.Text = "Call"
        Me.CallTranClick.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(9, 31)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 22)
        Me.ComboBox1.TabIndex = 143
        '
        'BtnTransferCall
        '
        Me.BtnTransferCall.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTransferCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTransferCall.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnTransferCall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTransferCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTransferCall.Location = New System.Drawing.Point(135, 121)
        Me.BtnTransferCall.Name = "BtnTransferCall"
        Me.BtnTransferCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTransferCall.Size = New System.Drawing.Size(54, 28)
        Me.BtnTransferCall.TabIndex = 141
        Me.BtnTransferCall.Text = "B-Tran"
        Me.BtnTransferCall.UseVisualStyleBackColor = False
        '
        'EditTransferPhoneNo
        '
        Me.EditTransferPhoneNo.AcceptsReturn = True
        Me.EditTransferPhoneNo.BackColor = System.Drawing.SystemColors.Window
        Me.EditTransferPhoneNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditTransferPhoneNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditTransferPhoneNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditTransferPhoneNo.Location = New System.Drawing.Point(9, 4)
        Me.EditTransferPhoneNo.MaxLength = 0
        Me.EditTransferPhoneNo.Name = "EditTransferPhoneNo"
        Me.EditTransferPhoneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditTransferPhoneNo.Size = New System.Drawing.Size(180, 21)
        Me.EditTransferPhoneNo.TabIndex = 140
        Me.EditTransferPhoneNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnConsultTransfer
        '
        Me.BtnConsultTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnConsultTransfer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnConsultTransfer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnConsultTransfer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsultTransfer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnConsultTransfer.Location = New System.Drawing.Point(70, 121)
        Me.BtnConsultTransfer.Name = "BtnConsultTransfer"
        Me.BtnConsultTransfer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnConsultTransfer.Size = New System.Drawing.Size(51, 28)
        Me.BtnConsultTransfer.TabIndex = 142
        Me.BtnConsultTransfer.Text = "S-Tran"
        Me.BtnConsultTransfer.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button5.Location = New System.Drawing.Point(-1, 70)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(82, 48)
        Me.Button5.TabIndex = 155
        Me.Button5.Text = "   Answer"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'RejectClick
        '
        Me.RejectClick.BackColor = System.Drawing.SystemColors.Control
        Me.RejectClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RejectClick.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RejectClick.ForeColor = System.Drawing.SystemColors.Control
        Me.RejectClick.Image = CType(resources.GetObject("RejectClick.Image"), System.Drawing.Image)
        Me.RejectClick.Location = New System.Drawing.Point(143, 485)
        Me.RejectClick.Name = "RejectClick"
        Me.RejectClick.Size = New System.Drawing.Size(75, 19)
        Me.RejectClick.TabIndex = 156
        Me.RejectClick.UseVisualStyleBackColor = False
        Me.RejectClick.Visible = False
        '
        'PhoneNumTxT
        '
        Me.PhoneNumTxT.Location = New System.Drawing.Point(1229, 629)
        Me.PhoneNumTxT.Name = "PhoneNumTxT"
        Me.PhoneNumTxT.Size = New System.Drawing.Size(84, 21)
        Me.PhoneNumTxT.TabIndex = 157
        '
        'PopUrlClick
        '
        Me.PopUrlClick.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PopUrlClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PopUrlClick.FlatAppearance.BorderSize = 0
        Me.PopUrlClick.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PopUrlClick.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PopUrlClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PopUrlClick.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PopUrlClick.ForeColor = System.Drawing.Color.Transparent
        Me.PopUrlClick.Image = CType(resources.GetObject("PopUrlClick.Image"), System.Drawing.Image)
        Me.PopUrlClick.Location = New System.Drawing.Point(74, 304)
        Me.PopUrlClick.Name = "PopUrlClick"
        Me.PopUrlClick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PopUrlClick.Size = New System.Drawing.Size(114, 45)
        Me.PopUrlClick.TabIndex = 158
        Me.PopUrlClick.UseVisualStyleBackColor = False
        Me.PopUrlClick.Visible = False
        '
        'AnswerTimer
        '
        Me.AnswerTimer.Interval = 1500
        '
        'PamRecStart
        '
        Me.PamRecStart.BackColor = System.Drawing.Color.Transparent
        Me.PamRecStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PamRecStart.FlatAppearance.BorderSize = 0
        Me.PamRecStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PamRecStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PamRecStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PamRecStart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PamRecStart.ForeColor = System.Drawing.Color.Transparent
        Me.PamRecStart.Location = New System.Drawing.Point(44, 269)
        Me.PamRecStart.Name = "PamRecStart"
        Me.PamRecStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PamRecStart.Size = New System.Drawing.Size(37, 21)
        Me.PamRecStart.TabIndex = 161
        Me.PamRecStart.Text = "   "
        Me.PamRecStart.UseVisualStyleBackColor = False
        '
        'Pam1Click
        '
        Me.Pam1Click.BackColor = System.Drawing.Color.Transparent
        Me.Pam1Click.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pam1Click.FlatAppearance.BorderSize = 0
        Me.Pam1Click.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Pam1Click.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Pam1Click.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pam1Click.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pam1Click.ForeColor = System.Drawing.Color.Transparent
        Me.Pam1Click.Location = New System.Drawing.Point(9, 355)
        Me.Pam1Click.Name = "Pam1Click"
        Me.Pam1Click.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pam1Click.Size = New System.Drawing.Size(44, 18)
        Me.Pam1Click.TabIndex = 162
        Me.Pam1Click.Text = "   "
        Me.Pam1Click.UseVisualStyleBackColor = False
        '
        'PamLisClick
        '
        Me.PamLisClick.BackColor = System.Drawing.Color.Transparent
        Me.PamLisClick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PamLisClick.FlatAppearance.BorderSize = 0
        Me.PamLisClick.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PamLisClick.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PamLisClick.ForeColor = System.Drawing.Color.Transparent
        Me.PamLisClick.Location = New System.Drawing.Point(2, 0)
        Me.PamLisClick.Name = "PamLisClick"
        Me.PamLisClick.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PamLisClick.Size = New System.Drawing.Size(44, 17)
        Me.PamLisClick.TabIndex = 163
        Me.PamLisClick.Text = "   "
        Me.PamLisClick.UseVisualStyleBackColor = False
        '
        'PamLisClick4
        '
        Me.PamLisClick4.BackColor = System.Drawing.Color.Transparent
        Me.PamLisClick4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PamLisClick4.FlatAppearance.BorderSize = 0
        Me.PamLisClick4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PamLisClick4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PamLisClick4.ForeColor = System.Drawing.Color.Transparent
        Me.PamLisClick4.Location = New System.Drawing.Point(205, 4)
        Me.PamLisClick4.Name = "PamLisClick4"
        Me.PamLisClick4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PamLisClick4.Size = New System.Drawing.Size(44, 19)
        Me.PamLisClick4.TabIndex = 178
        Me.PamLisClick4.Text = "   "
        Me.PamLisClick4.UseVisualStyleBackColor = False
        '
        'PamLisClick3
        '
        Me.PamLisClick3.BackColor = System.Drawing.Color.Transparent
        Me.PamLisClick3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PamLisClick3.FlatAppearance.BorderSize = 0
        Me.PamLisClick3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.PamLisClick3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PamLisClick3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PamLisClick3.ForeColor = System.Drawing.Color.Transparent
        Me.PamLisClick3.Location = New System.Drawing.Point(152, 3)
        Me.PamLisClick3.Name = "PamLisClick3"
        Me.PamLisClick3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PamLisClick3.Size = New System.Drawing.Size(44, 19)
        Me.PamLisClick3.TabIndex = 178
        Me.PamLisClick3.Text = "   "
        Me.PamLisClick3.UseVisualStyleBackColor = False
        '
        'PamLisClick2
        '
        Me.PamLisClick2.BackColor = System.Drawing.Color.Transparent
        Me.PamLisClick2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PamLisClick2.FlatAppearance.BorderSize = 0
        Me.PamLisClick2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
    End Sub
#End Region
End Class
