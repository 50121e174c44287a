' Saves the settings fields to a fixed INI file, switches the SIP user agent control online and
' offline, and turns copied or saved phone numbers into dial requests. The online state lives only
' in BtnOnline.Text: "Online" means connected, so each click of that button toggles the state.
' Going online builds the password, initializes the control, opens m_nTotalLine lines, optionally
' registers, picks codecs, resets the per-line arrays and starts the timers. The clipboard timer
' presses btnRead, which cleans the text and presses BtnDial. StartUpTimer runs once at start and
' presses the other buttons in a fixed order.
Imports System.ComponentModel
Imports System.Threading
Imports System.Timers
Imports System.Runtime.InteropServices
Imports System.IO
Imports AxVAXSIPUSERAGENTOCXLib

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes each settings field to section System of the clickdialer INI, then cuts the display
    ''' name down to digits and writes it again, so the stored Displayname is digits only. On Error
    ''' Resume Next skips any failing write and carries on with the next. Example: "(555) 123-4567"
    ''' is stored as "5551234567", and the text box is changed to match.
    ''' </summary>
    Sub SaveIniData()

        Dim ini_file As String = "C:\powerdialer\bin\clickdialer.ini"
        Dim digits As String


        Dim thechar As String
        Dim asciicode As Integer
        Dim x As Integer
        On Error Resume Next

        Dim recordAllFlag As String = "0"

        Dim strTemp As String
        Dim nLenTemp As Integer
        If RecordAllCalls.Checked = True Then
            ' recordAllFlag is a String, so the stored value is "1" or "0".
            recordAllFlag = 1
        End If
        If RecordAllCalls.Checked = False Then
            recordAllFlag = 0
        End If

        WriteINI("System", "appname", AppTextBox.Text, ini_file)
        WriteINI("System", "cusNumber", cusNumber.Text, ini_file)
        WriteINI("System", "Displayname", EditAccountDisplayName.Text, ini_file)
        WriteINI("System", "AuthLogin", EditAccountUserName.Text, ini_file)
        WriteINI("System", "Login", EditAccountAuthLogin.Text, ini_file)
        ' Both passwords are stored upper-cased, so the saved text can differ from what was typed.
        WriteINI("System", "Password", UCase(EditAccountAuthPassword.Text), ini_file)
        WriteINI("System", "PasswordExt", UCase(ExtPwTxT.Text), ini_file)
        WriteINI("System", "SipProxy", EditAccountDomain.Text, ini_file)
        WriteINI("System", "OutBoundProxy", EditAccountSIPProxy.Text, ini_file)
        WriteINI("System", "byteSize", Trim(byteTxT.Text), ini_file)
        WriteINI("System", "recordall", recordAllFlag, ini_file)
        WriteINI("System", "wavpath", filePathTxt.Text, ini_file)

        WriteINI("System", "LMUser", LMUser.Text, ini_file)
        WriteINI("System", "LMPass", LMPass.Text, ini_file)
        WriteINI("System", "LMWGroup", LMWGroup.Text, ini_file)

        WriteINI("System", "multiline", multiCallChk.Checked, ini_file)
        WriteINI("System", "InbandDTMF", CheckForceInbandDTMF.Checked, ini_file)
        WriteINI("System", "AWSPam", AWSCheckBox.CheckState, ini_file)
        WriteINI("System", "Ring2", Ring2CheckBox.Checked, ini_file)
        WriteINI("System", "progdelay", progCombo.Text, ini_file)

        WriteINI("System", "randomport", CheckBox1.CheckState, ini_file)

        WriteINI("System", "portnumber", portLabel.Text, ini_file)

        WriteINI("System", "copytoclipboard", CheckBox2.CheckState, ini_file)


        WriteINI("System", "usetel", telCheck.CheckState, ini_file)
        WriteINI("System", "dcserver", CheckBoxDC.CheckState, ini_file)
        WriteINI("System", "intCalls", internationalChk.CheckState, ini_file)

        ' Ticking telCheck starts clickcalltimer when saving, but unticking it does not stop the
        ' timer here.
        If telCheck.Checked = True Then
            clickcalltimer.Enabled = True
        End If
        strTemp = EditAccountDisplayName.Text

        nLenTemp = Len(strTemp)

        thechar = ""
        digits = ""

        ' Keeps only characters with codes 48 to 57, the digits 0-9. Empty text skips the loop and
        ' leaves digits empty.
        For x = 1 To nLenTemp
            thechar = Mid(strTemp, x, 1)
            asciicode = Asc(thechar)

            If asciicode < 48 Or asciicode > 57 Then
                thechar = ""
            End If
            digits = digits & thechar

        Next x
        EditAccountDisplayName.Text = digits
        WriteINI("System", "Displayname", EditAccountDisplayName.Text, ini_file)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iniExists As Boolean

        ' Reloads only when CheckIni reports that the INI file is present.
        iniExists = CheckIni("c:\powerdialer\bin\clickdialer.ini")
        If iniExists = True Then
            LoadIniData()
        End If

    End Sub

    ''' <summary>
    ''' Save button: upper-cases the customer number and extension password in their fields and
    ''' strips the display name to digits. It refuses to save when no digits remain, for example
    ''' "abc" becomes "" and only the prompt is shown.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strTemp As String
        Dim nLenTemp As Integer
        Dim thechar As String
        Dim asciicode As Integer
        Dim x As Integer

        Dim digits As String


        cusNumber.Text = UCase(cusNumber.Text)
        ExtPwTxT.Text = UCase(ExtPwTxT.Text)

        strTemp = EditAccountDisplayName.Text

        nLenTemp = Len(strTemp)

        thechar = ""
        digits = ""

        For x = 1 To nLenTemp
            thechar = Mid(strTemp, x, 1)
            asciicode = Asc(thechar)

            If asciicode < 48 Or asciicode > 57 Then
                thechar = ""
            End If
            digits = digits & thechar

        Next x
        EditAccountDisplayName.Text = digits
        If EditAccountDisplayName.Text = "" Then
            MsgBox("Please enter your Caller ID number.")
        End If
        If EditAccountDisplayName.Text = "" Then
            Exit Sub
        End If

        ' The confirmation appears before SaveIniData runs, and SaveIniData strips the
        ' already-stripped name again.
        MsgBox("Changes have been saved.")
        SaveIniData()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        My.Computer.Clipboard.Clear()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        On Error Resume Next
        My.Computer.Clipboard.SetText(EditPhoneNo.Text)
    End Sub


    Private Sub clipboard_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clipboard.Tick
        If (cidLine1.Text = "Line-1 : BUSY") Then
            Exit Sub
        End If
        If ClickCheck.Checked = False Then
            Exit Sub
        End If

        btnRead.PerformClick()

    End Sub

    ''' <summary>
    ''' Turns clipboard text into a phone number and dials it. Text longer than the byteTxT limit is
    ''' ignored. Non-digits are dropped, and a leading 1 is removed, keeping the next 10 digits.
    ''' Domestic mode dials exactly 10 digits; international mode dials only more than 10.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        If My.Computer.Clipboard.GetText() = "" Then
            Exit Sub
        End If

        ' The empty-clipboard check above runs before error suppression starts.
        On Error Resume Next

        Dim clipText As String

        clipText = My.Computer.Clipboard.GetText()

        ' An empty limit becomes 15 and is written back to the field, so the next SaveIniData
        ' stores 15.
        If byteTxT.Text = "" Then
            byteTxT.Text = "15"
        End If

        Dim clipLen As String
        clipLen = Len(clipText)

        ' Over-long text is left on the clipboard, so every later tick sees it and skips it again.
        If Len(clipText) > Val(byteTxT.Text) Then
            Exit Sub
        Else

            Dim strTemp As String
            Dim nLenTemp As Integer
            Dim thechar As String
            Dim asciicode As Integer
            Dim x As Integer

            Dim digits As String

            strTemp = clipText
            nLenTemp = Len(strTemp)

            thechar = ""
            digits = ""

            For x = 1 To nLenTemp
                thechar = Mid(strTemp, x, 1)
                asciicode = Asc(thechar)

                If asciicode < 48 Or asciicode > 57 Then
                    thechar = ""
                End If
                digits = digits & thechar

            Next x


            Dim firstDigit As String

            ' Example: "1-555-123-4567" has 14 characters, within the default 15, and gives
            ' "15551234567", which becomes "5551234567". With more than 11 digits the cap also
            ' drops the tail. This runs in international mode too.
            firstDigit = Mid(digits, 1, 1)
            If firstDigit = "1" Then
                digits = Mid(digits, 2, 10)
            End If



            EditPhoneNo.Text = digits


            PhoneNumTxT.Text = digits


            ' International numbers skip the 10-digit rule and fall through to the check after the
            ' End If.
            If internationalChk.CheckState = CheckState.Checked Then


            Else
                ' In domestic mode anything other than exactly 10 digits blanks EditPhoneNo, while
                ' PhoneNumTxT keeps the digits. The clipboard is not cleared, so the same text is
                ' read again on each tick.
                If Len(EditPhoneNo.Text) < 10 Then
                    EditPhoneNo.Text = ""
                End If

                If Len(EditPhoneNo.Text) > 10 Then
                    EditPhoneNo.Text = ""
                End If

                If Len(EditPhoneNo.Text) = 10 Then
                    BtnDial.PerformClick()
                End If

                ' Clearing after the dial stops the next tick from dialing the same number again.
                If Len(EditPhoneNo.Text) = 10 Then
                    My.Computer.Clipboard.Clear()
                End If
                Exit Sub
            End If



        End If

        ' International path: 12 digits dial, but 10 or fewer do not. The clipboard is cleared
        ' either way.
        If Len(EditPhoneNo.Text) > 10 Then
            BtnDial.PerformClick()
        End If

        My.Computer.Clipboard.Clear()


    End Sub

    ''' <summary>
    ''' Toggles the connection. A button reading "Online" is taken offline; any other text starts a
    ''' connection attempt.
    ''' </summary>
    Private Sub BtnOnline_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOnline.Click



        ' The panels are shown on every click. They are hidden again only at the end of a
        ' successful connect.
        HidePanel.Visible = True
        pamLb.Visible = True
        lisLb.Visible = True
        mediaLB.Visible = True

        If BtnOnline.Text = "Online" Then
            ' Stops the timers and zeroes the level meters before uninitializing the control.
            TimerTick.Enabled = False
            ProgressTimer.Enabled = False
            SpkProgBar.Value = 0
            MicProgBar.Value = 0
            VaxSIPUserAgentOCX.UnInitialize()
            BtnOnline.Text = "Offline"
            BtnOnline.BackColor = Color.Transparent
            Statustxt.Text = "Off Line..."
            Exit Sub
        End If


        ' An empty caller ID opens the settings panel and highlights the field instead of
        ' connecting.
        If EditAccountDisplayName.Text = "" Then
            MsgBox("Please enter a Caller ID#: number.")
            SettingsClick.PerformClick()
            EditAccountDisplayName.Focus()
            EditAccountDisplayName.BackColor = Color.LightBlue
        Else

            Dim result As Boolean

            ' Convert.ToInt32 throws on empty or non-numeric text. Zero or a negative count is
            ' rejected with a message.
            m_nTotalLine = Convert.ToInt32(EditTotalLine.Text)
            If (m_nTotalLine <= 0) Then
                MsgBox("Total number of lines must be greater than 0.")
                Exit Sub
            End If

            VaxSIPUserAgentOCX.SetLicenceKey("VAXVOIP-LICENCE-KEY-PLACEHOLDER")

            Dim userAgentTag As String

            ' The SIP password is the customer number followed by the extension password with
            ' leading spaces removed. Example: "AB12" and " 99" give "AB1299". This overwrites the
            ' password field, and SaveIniData later stores it upper-cased.
            EditAccountAuthPassword.Text = cusNumber.Text & LTrim(ExtPwTxT.Text)

            Dim MyIP As String

            MyIP = VaxSIPUserAgentOCX.GetMyIP()
            ' Any failed setup step exits before the button text changes, so the next click tries
            ' to connect again.
            If InitVaxVoIPObject(MyIP) = False Then Exit Sub

            If OpenLines(MyIP, m_nTotalLine) = False Then Exit Sub

            ' Registration is optional. If it fails, ErrorMessages reports it and keep-alive,
            ' codec and line setup are skipped.
            If CheckRegisterToProxy.Checked = True Then
                result = VaxSIPUserAgentOCX.RegisterToProxy(1800)
                If result = False Then
                    ErrorMessages()
                    Exit Sub
                End If
                AddToStatusLog("Registering to SIP Proxy.")
            End If

            VaxSIPUserAgentOCX.EnableKeepAlive(30)


            ' The user agent string carries at most the first 10 characters of cusNumber; shorter
            ' numbers are used whole.
            userAgentTag = Mid(cusNumber.Text, 1, 10)

            VaxSIPUserAgentOCX.SetUserAgentSIP("SPv32 " & userAgentTag)
            If CheckEchoCancel.Checked = True Then
                VaxSIPUserAgentOCX.EnableEchoNoiseCancellation()
            Else
                VaxSIPUserAgentOCX.DisableEchoNoiseCancellation()
            End If

            ' The codec list is rebuilt from nothing: all are deselected, then each ticked box
            ' selects its index in the order written. With no box ticked, none is reselected here.
            VaxSIPUserAgentOCX.DeselectAllVoiceCodec()

            If CheckG711U.Checked = True Then
                VaxSIPUserAgentOCX.SelectVoiceCodec(3)
            End If
            If CheckG729.Checked = True Then
                VaxSIPUserAgentOCX.SelectVoiceCodec(4)
            End If
            If CheckG711A.Checked = True Then
                VaxSIPUserAgentOCX.SelectVoiceCodec(2)
            End If
            If CheckGSM610.Checked = True Then
                VaxSIPUserAgentOCX.SelectVoiceCodec(0)
            End If
            If CheckiLBC.Checked = True Then
                VaxSIPUserAgentOCX.SelectVoiceCodec(1)
            End If

            '-------------------Filder out features code---------------
            ComboConsultLineA.Items.Clear()
            ComboConsultLineB.Items.Clear()

            ' The per-line arrays are sized to m_nTotalLine entries. The loop below resets every
            ' entry, so no value kept by Preserve survives. Each line starts unmuted, listening on
            ' both speakers, and allowed to hear and speak in conference.
            ReDim Preserve m_arrayMuteLineSPK(m_nTotalLine - 1)
            ReDim Preserve m_arrayMuteLineMIC(m_nTotalLine - 1)
            ReDim Preserve m_arrayListenLeftSpk(m_nTotalLine - 1)
            ReDim Preserve m_arrayListenRightSpk(m_nTotalLine - 1)
            ReDim Preserve m_arrayAllowListenConf(m_nTotalLine - 1)
            ReDim Preserve m_arrayAllowSpeakConf(m_nTotalLine - 1)

            Dim iLine As Integer
            For iLine = 0 To m_nTotalLine - 1
                m_arrayMuteLineSPK(iLine) = False
                m_arrayMuteLineMIC(iLine) = False
                m_arrayListenLeftSpk(iLine) = True
                m_arrayListenRightSpk(iLine) = True
                m_arrayAllowListenConf(iLine) = True
                m_arrayAllowSpeakConf(iLine) = True

                ' Items are named "Line-1" upward, so a combo index equals a line index.
                ComboConsultLineA.Items.Add("Line-" & Convert.ToString(iLine + 1))
                ComboConsultLineB.Items.Add("Line-" & Convert.ToString(iLine + 1))

            Next

            CheckAllowListenConf.Checked = True
            CheckAllowSpeakConf.Checked = True
            CheckMuteLineSPK.Checked = False
            CheckMuteLineMIC.Checked = False

            EditForwardCallPhoneNo.Text = " "
            CheckForwardCall.Checked = False
            EditForwardCallPhoneNo.Text = ""
            ComboConsultLineA.SelectedIndex = 0
            ' Line-2 where there is one, else the only line.
            ComboConsultLineB.SelectedIndex = Math.Min(1, m_nTotalLine - 1)
            ' The dial-tone setting is read from its checkbox here, once per connect.
            m_bPlayDialTone = CheckPlayDialTone.Checked
            BtnOnline.Text = "Online"
            BtnOnline.BackColor = Color.LightSeaGreen
            '----------Update list of audio devices--------
            UpdateSoundDevices()
            UpdateStatusCombo()
            TimerTick.Enabled = True
            ProgressTimer.Enabled = True

            ' The form stays above other windows once online.
            TopMost = True

            Dim ini_file As String = "C:\Powerdialer\bin\smsrun.ini"
            ' Each connect writes open=1 to smsrun.ini. The offline branch above does not change
            ' it.
            WriteINI("System", "open", "1", ini_file)


            loadLogsCmd.PerformClick()


            ' These four checks hide the panels only when the extension password is longer than 4
            ' characters; otherwise they stay visible.
            If Len(ExtPwTxT.Text) > 4 Then
                HidePanel.Visible = False

            End If

            If Len(ExtPwTxT.Text) > 4 Then
                pamLb.Visible = False

            End If

            If Len(ExtPwTxT.Text) > 4 Then
                lisLb.Visible = False

            End If

            If Len(ExtPwTxT.Text) > 4 Then
                mediaLB.Visible = False

            End If

        End If


    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Loads without the existence check that Button2_Click makes.
        LoadIniData()
    End Sub

    ''' <summary>
    ''' Holds the line selected in ListLines. With nothing selected, SelectedIndex is -1 and that is
    ''' passed as is.
    ''' </summary>
    Private Sub BtnHold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHold.Click
        Dim iActiveLine As Integer
        Dim bResult As Boolean
        iActiveLine = ListLines.SelectedIndex
        bResult = VaxSIPUserAgentOCX.HoldLine(iActiveLine)
        If bResult = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub BtnUnHold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnHold.Click
        Dim iActiveLine As Integer
        Dim bResult As Boolean
        iActiveLine = ListLines.SelectedIndex
        bResult = VaxSIPUserAgentOCX.UnHoldLine(iActiveLine)
        If bResult = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Clearing first keeps repeated clicks from listing entries twice.
        ComboBox1.Items.Clear()
        LoadComboBox(ComboBox1, "transfer", ".txt")
    End Sub

    ''' <summary>
    ''' One-shot startup sequence. It disables itself first, so it runs only once even though errors
    ''' are suppressed.
    ''' </summary>
    Private Sub StartUpTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartUpTimer.Tick

        On Error Resume Next


        StartUpTimer.Enabled = False

        If filePathTxt.Text = "" Then
            filePathTxt.Text = "c:\powerdialer\messages"
        End If


        ' The comparison is true for any non-empty server text. A configured server brings the
        ' line online and loads the transfer list.
        If EditAccountDomain.Text > "" Then

            BtnOnline.PerformClick()

        End If

        If EditAccountDomain.Text > "" Then
            Button6.PerformClick()
        End If

        ' Going online rewrites this field from cusNumber and ExtPwTxT. So it is empty here only
        ' if both are empty or the connect stopped at the caller ID check.
        If EditAccountAuthPassword.Text = "" Then
            Button3.PerformClick()

        End If

        If EditAccountAuthPassword.Text = "" Then
            SettingsClick.PerformClick()
        End If

        loadBook.PerformClick()

        loadLogsCmd.PerformClick()

        ' Trace: if the earlier click connected, this pair goes offline and then online again,
        ' giving a fresh connection. If not, the first click tries to connect and the second takes
        ' any success offline. Thread.Sleep blocks the form for 100 ms between the clicks.
        BtnOnline.PerformClick()
        Thread.Sleep(100)
        BtnOnline.PerformClick()

    End Sub

    Private Sub SettingsClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsClick.Click
        ' Width 532 shows the settings panel. MoreSettings at 550 and LogPanel at 700 sit past the
        ' right edge of the form.
        SettingsPanel.Visible = True
        Me.Width = 532
        MoreSettings.Left = 550
        LogPanel.Left = 700
    End Sub

    Private Sub Less1Click_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Width = 270
    End Sub


    Private Sub ClickCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickCheck.CheckedChanged

        ' Clearing on every toggle keeps text copied earlier from being dialed by the next tick.
        ' Grey text marks auto-dial as off.
        My.Computer.Clipboard.Clear()

        If ClickCheck.Checked = True Then
            ClickCheck.ForeColor = Color.Black
        End If

        If ClickCheck.Checked = False Then
            ClickCheck.ForeColor = Color.Gray
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        LogPanel.Left = 700
        Me.Width = 532
        ' Moves MoreSettings into the space the settings panel used and hides that panel.
        MoreSettings.Left = 268
        SettingsPanel.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Width = 270
    End Sub

    Private Sub GetVoiceMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetVoiceMail.Click

        Dim iLine As Integer
        Dim bResult As Boolean

        ' FindLine returns -1 when no line is free, and then nothing happens.
        iLine = FindLine()
        If iLine = -1 Then Exit Sub

        ' Only the checkbox changes; the INI keeps the old value until the next SaveIniData.
        CheckForceInbandDTMF.Checked = False

        ' The device arguments are one less than each combo's selected index. The hang-up button
        ' is shown even when the dial fails.
        bResult = VaxSIPUserAgentOCX.DialCall(iLine, "*97", ComboAudioIn.SelectedIndex - 1, ComboAudioOut.SelectedIndex - 1)
        If bResult = False Then
            ErrorMessages()
        Else
            AddToStatusLog("Line-" & Str(iLine + 1) & ": Dialing.")
            ListLines.Items(iLine) = "Line-" & Trim(Str(iLine + 1)) & " : CONNECTING"
        End If

        BtnHangUp.Visible = True


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Copies the chosen transfer entry into the transfer number box.
        EditTransferPhoneNo.Text = ComboBox1.Text
    End Sub

    ''' <summary>
    ''' Redials the number saved in lastnumbercalled.txt after stripping it to digits. Unlike
    ''' btnRead it keeps a leading 1, so "15551234567" dials all 11 digits, and fewer than 10 digits
    ''' dial nothing. If the file cannot be read, errors are suppressed, the text has length 0 and
    ''' nothing dials. The button is still disabled either way.
    ''' </summary>
    Private Sub RedialClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedialClick.Click

        On Error Resume Next


        Dim lastNumber As String

        Dim lastNumberFile As String
        Dim sr As StreamReader

        Dim strTemp As String
        Dim nLenTemp As Integer
        Dim thechar As String
        Dim asciicode As Integer
        Dim x As Integer

        lastNumberFile = "C:\powerdialer\bin\lastnumbercalled.txt"

        sr = New StreamReader(lastNumberFile)
        lastNumber = sr.ReadToEnd()
        sr.Close()

        RedialClick.Enabled = False

        Dim digits As String


        strTemp = lastNumber

        nLenTemp = Len(strTemp)

        thechar = ""
        digits = ""

        For x = 1 To nLenTemp
            thechar = Mid(strTemp, x, 1)
            asciicode = Asc(thechar)

            If asciicode < 48 Or asciicode > 57 Then
                thechar = ""
            End If
            digits = digits & thechar

        Next x


        EditPhoneNo.Text = digits
        PhoneNumTxT.Text = digits


        If Len(EditPhoneNo.Text) < 10 Then

        Else
            BtnDial.PerformClick()

        End If

    End Sub

    ''' <summary>
    ''' Each tick counts one unit in both call-length labels and shows calllenLab as hh:mm:ss.
    ''' Example: 3725 gives 1 hour, (3725-3600)\60 = 2 minutes and 5 seconds, shown as "01:02:05".
    ''' </summary>
    Private Sub timetick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timetick.Tick

        Dim callSeconds As String
        Dim hours As String
        Dim minutes As String
        Dim seconds As String


        dateLab.Text = Now()

        calllenLab.Text = Val(calllenLab.Text) + 1
        calllenLab1.Text = Val(calllenLab1.Text) + 1

        callSeconds = Val(calllenLab.Text)

        ' Integer division on text coerced through Val; the results are stored back as strings.
        hours = Val(callSeconds) \ 3600
        minutes = Val(callSeconds - Val(hours * 3600)) \ 60
        seconds = callSeconds - (Val(hours * 3600) + Val(minutes * 60))

        ' Pads 0 to 9 to two digits; larger values are left as they are, so 100 hours prints as
        ' "100".
        If seconds = "0" Then
            seconds = "00"
        End If

        If seconds = "1" Then
            seconds = "01"
        End If

        If seconds = "2" Then
            seconds = "02"
        End If

        If seconds = "3" Then
            seconds = "03"
        End If

        If seconds = "4" Then
            seconds = "04"
        End If

        If seconds = "5" Then
            seconds = "05"
        End If

        If seconds = "6" Then
            seconds = "06"
        End If

        If seconds = "7" Then
            seconds = "07"
        End If

        If seconds = "8" Then
            seconds = "08"
        End If

        If seconds = "9" Then
            seconds = "09"
        End If

        '-------------------------------

        If minutes = "0" Then
            minutes = "00"
        End If

        If minutes = "1" Then
            minutes = "01"
        End If

        If minutes = "2" Then
            minutes = "02"
        End If

        If minutes = "3" Then
            minutes = "03"
        End If

        If minutes = "4" Then
            minutes = "04"
        End If

        If minutes = "5" Then
            minutes = "05"
        End If

        If minutes = "6" Then
            minutes = "06"
        End If

        If minutes = "7" Then
            minutes = "07"
        End If

        If minutes = "8" Then
            minutes = "08"
        End If

        If minutes = "9" Then
            minutes = "09"
        End If

        '------------------------

        If hours = "0" Then
            hours = "00"
        End If

        If hours = "1" Then
            hours = "01"
        End If

        If hours = "2" Then
            hours = "02"
        End If

        If hours = "3" Then
            hours = "03"
        End If

        If hours = "4" Then
            hours = "04"
        End If

        If hours = "5" Then
            hours = "05"
        End If

        If hours = "6" Then
            hours = "06"
        End If

        If hours = "7" Then
            hours = "07"
        End If

        If hours = "8" Then
            hours = "08"
        End If

        If hours = "9" Then
            hours = "09"
        End If

        Statustxt.Text = "Call in progress - " & hours & ":" & minutes & ":" & seconds


        ' Adds " Recording" while recording is ticked.
        If CheckStartRecording.Checked = True Then
            Statustxt.Text = Statustxt.Text & " Recording"
        End If

        If CheckStartRecording.Checked = False Then
            Statustxt.Text = Statustxt.Text & ""
        End If

    End Sub

    Private Sub CallLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        LogPanel.Left = 275

    End Sub

    Private Sub updateSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateSoftware.Click

        On Error Resume Next

        ' Starts the updater and then disposes the form. Errors are suppressed, so the form is
        ' disposed even if the start fails.
        System.Diagnostics.Process.Start("C:\PowerDialer\apps\cricketupdate.exe")
        Me.Dispose()

    End Sub

    Private Sub CallLogOut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallLogOut.Click

        ' Shows the call log form.
        CallLogsFrm.Show()

    End Sub

    Private Sub Less1Click_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Less1Click.Click

        ' Shrinks the form back to its compact width.
        Me.Width = 270

    End Sub

    ''' <summary>
    ''' Does nothing without a caller number. Otherwise it escapes each value with
    ''' Uri.EscapeDataString, so characters such as &amp;, = or spaces cannot split the query. It
    ''' opens the address with Process.Start.
    ''' </summary>
    Private Sub PoPUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If CIDPhone.Text = "" Then

        Else

            Dim crmUrl As String

            crmUrl = "http://app.crmtool.net/lm_sp.asp?u=" & Uri.EscapeDataString(LMUser.Text) & "&p=" & Uri.EscapeDataString(LMPass.Text) & "&w=" & Uri.EscapeDataString(LMWGroup.Text) & "&phone=" & Uri.EscapeDataString(CIDPhone.Text)
            System.Diagnostics.Process.Start(crmUrl)

        End If

    End Sub

    ''' <summary>
    ''' Handles both Button5 and BtnAccept. The caller ID and name go to callerId.ini before any
    ''' check, so that file is updated even when no call is accepted.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, BtnAccept.Click

        On Error Resume Next
        Dim iSelectedIndex As Integer

        Dim ini_file As String = "C:\powerdialer\bin\callerId.ini"

        WriteINI("System", "CallerId", EditPhoneNo.Text, ini_file)
        WriteINI("System", "callername", CIDNameLab.Text, ini_file)

        Dim callId As String


        iSelectedIndex = ListIncomingCall.SelectedIndex
        If iSelectedIndex = -1 Then
            Exit Sub
        End If

        ' ListIncomingCallIds runs parallel to ListIncomingCall, so the same index gives the call
        ' id.
        callId = ListIncomingCallIds.Items(iSelectedIndex)

        Dim iLine As Integer
        Dim bResult As Boolean

        iLine = FindLine()
        If iLine = -1 Then Exit Sub


        ' If accepting fails, the call is reported and stays in the incoming lists.
        bResult = VaxSIPUserAgentOCX.AcceptCall(iLine, callId, ComboAudioIn.SelectedIndex - 1, ComboAudioOut.SelectedIndex - 1)
        If bResult = False Then
            ErrorMessages()
            Exit Sub
        End If

        StopTone()

        RemoveCallIdFromList(callId)
        ' Selects the first remaining call so the next accept has a target.
        If ListIncomingCall.SelectedIndex = -1 And ListIncomingCall.Items.Count > 0 Then
            ListIncomingCall.SelectedIndex = 0
        End If

        ListLines.Items(iLine) = "Line-" & Trim(Str(iLine + 1)) & " : CONNECTING"

        BtnHangUp.Visible = True

        ' callDirection "I" marks the call as incoming.
        callDirection = "I"
        callt1.Text = "I"

        ' With record-all on, recording starts for the accepted call.
        If RecordAllCalls.Checked = True Then
            CheckStartRecording.Checked = True
        End If

        callDirection = "I"
        callt.Text = "I"
        recordClick.Enabled = True

        ' Single-line mode marks the state BUSY while this call is up.
        If multiCallChk.Checked = False Then
            CallStateTxT.Text = "BUSY"
        End If

    End Sub

End Class
