' Handles the SIP user agent control's incoming-call and chat events for the main form, along with
' settings loading and per-line call options. An incoming call is turned into caller name and
' number fields, written to a caller file, and placed in one of two line slots, whose state is
' read from the "Line-1"/"Line-2" label texts. When the call can be offered, the handler arms the
' answer timer and the reject button; otherwise it is logged as a missed call to two CSV files.
' StartTone picks a ring sound from the same line labels, the multi-line option and the caller
' name stored by the incoming-call handler. Mute and conference options act on the line selected
' in ListLines and are copied into per-line arrays only after the control accepts them.
Imports AxVAXSIPUSERAGENTOCXLib
Imports System.IO

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Runs for each incoming call from the SIP control; it returns early when the call can be
    ''' offered on a line, and otherwise falls through to the missed-call logging at its end.
    ''' </summary>
    Private Sub VaxSIPUserAgentOCX_OnIncomingCall(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent) Handles VaxSIPUserAgentOCX.OnIncomingCall
        ' Any statement that raises an error is skipped and execution continues with the next one,
        ' so failures in file or control access never stop the handler.
        On Error Resume Next

        Dim strFile As String
        Dim strDayFile As String

        Dim logRow As String
        Dim logWriter As StreamWriter
        Dim callerWriter As StreamWriter

        Dim callerNumber As String = ""

        ' In multi-line mode the transfer panel is moved to a left offset of 10 as soon as a call
        ' arrives.
        If multiCallChk.Checked = True Then
            TransferPanel.Left = 10

        End If

        ' FindString is a case-insensitive prefix match, so a repeated event for a callId already
        ' listed adds nothing. In that case callerNumber stays "" for the line slots below.
        If ListIncomingCallIds.FindString(e.callId) = ListBox.NoMatches Then
            ListIncomingCallIds.Items.Add(e.callId)

            If e.displayName.Length <> 0 Then
                ListIncomingCall.Items.Add("CLI: " + e.displayName)
                CIDNameLab.Text = e.displayName

                ' A "#" in the second position drops the first two characters, and so does a
                ' leading "+"; for example "+1Smith" becomes "Smith"; the result is capped at 50
                ' characters.
                If Mid(CIDNameLab.Text, 2, 1) = "#" Then
                    CIDNameLab.Text = Mid(CIDNameLab.Text, 3, 50)
                End If

                If Mid(CIDNameLab.Text, 1, 1) = "+" Then
                    CIDNameLab.Text = Mid(CIDNameLab.Text, 3, 50)
                End If

                callerNumber = e.userName

                ' Traced example: "+15551234567" loses the "+" to give "15551234567"; that is 10
                ' or more characters and starts with "1", so it becomes "5551234567".
                If Mid(callerNumber, 1, 1) = "+" Then
                    callerNumber = Mid(callerNumber, 2, 11)
                End If

                ' Numbers shorter than 10 digits are kept as they are.
                If Len(callerNumber) < 10 Then

                Else
                    If Mid(callerNumber, 1, 1) = "1" Then
                        callerNumber = Mid(callerNumber, 2, 11)
                    End If
                End If

            Else
                ' Without a display name, the user name is shown and taken as the number.
                ListIncomingCall.Items.Add("CLI: " + e.userName)
                CIDNameLab.Text = e.userName
                callerNumber = e.userName

                If Mid(CIDNameLab.Text, 2, 1) = "#" Then
                    CIDNameLab.Text = Mid(CIDNameLab.Text, 3, 50)
                End If

                If Mid(CIDNameLab.Text, 1, 1) = "+" Then
                    CIDNameLab.Text = Mid(CIDNameLab.Text, 3, 50)
                End If
            End If
            ' callerName is shared form state; the missed-call branch below writes it into the
            ' log, replacing an empty value with "NA".
            callerName = CIDNameLab.Text

            ' StartTone reads ringCallerName to pick the ring sound from the position of "^".
            ringCallerName = ""
            ringCallerName = callerName

            ' The trimmed number is copied into the caller-ID, edit and dial boxes; EditPhoneNo is
            ' the box written to the caller file below.
            callerNumber = Trim(callerNumber)
            CIDPhone.Text = callerNumber
            EditPhoneNo.Text = callerNumber
            PhoneNumTxT.Text = callerNumber
        End If


        ' Once at least one call is listed, the first entry is selected so that the list always
        ' has a current item.
        If ListIncomingCall.SelectedIndex = -1 And ListIncomingCall.Items.Count > 0 Then
            ListIncomingCall.SelectedIndex = 0
        End If

        AddToStatusLog("Call")

        ' Kill raises an error when the file is absent, and the handler skips that error; the
        ' writer then recreates the file with append off, so it holds only the latest number.
        Kill("c:\powerdialer\bin\caller.txt")
        callerWriter = New StreamWriter("c:\powerdialer\bin\caller.txt", False)
        callerWriter.WriteLine(EditPhoneNo.Text)
        callerWriter.Dispose()

        ' Multi-line mode assigns the number to whichever slot the label texts leave open and
        ' never reaches the missed-call log, because this branch always returns.
        If multiCallChk.Checked = True Then

            If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
                cidLogNum1.Text = callerNumber
            End If

            If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
                callt.Text = "I"
            End If

            If cidLine1.Text = "Line-1 : BUSY" And cidLine2.Text = "Line-2 : FREE" Then
                cidLogNum2.Text = callerNumber
            End If

            If cidLine1.Text = "Line-1 : BUSY" And cidLine2.Text = "Line-2 : FREE" Then
                callt1.Text = "I"
            End If

            If cidLine1.Text = "Line-1 : BUSY" And cidLine2.Text = "Line-2 : FREE" Then
                calllenLab1.Text = "0"
            End If

            If cidLine2.Text = "Line-2 : BUSY" And cidLine1.Text = "Line-1 : FREE" Then
                cidLogNum1.Text = callerNumber
            End If

            e.displayName = ""

            RejectClick.Visible = True
            ' Arming AnswerTimer and showing the reject button is what offers the call to the
            ' user; both paths that return do this before returning.
            AnswerTimer.Enabled = True
            If LMWGroup.Text = "NordeFen" Then
            Else

                ' Any non-empty group other than "NordeFen" compares greater than "", so the popup
                ' button is shown.
                If LMWGroup.Text > "" Then
                    PopUrlClick.Visible = True
                End If
            End If
            Return

        Else
            '1 is free
            If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
                cidLogNum1.Text = callerNumber
            End If

            If cidLine1.Text = "Line-1 : BUSY" And cidLine2.Text = "Line-2 : FREE" Then
                cidLogNum2.Text = callerNumber
            End If

            If cidLine1.Text <> "Line-1 : BUSY" Then
                RejectClick.Visible = True
                AnswerTimer.Enabled = True
                If LMWGroup.Text = "NordeFen" Then
                Else

                    If LMWGroup.Text > "" Then
                        PopUrlClick.Visible = True
                    End If
                End If
                Return
            End If
        End If


        ' From here the call is treated as missed: it is recorded in the line-2 slot with
        ' direction "M", and the slot's fields are cleared again at the end.
        cidLogNum2.Text = callerNumber
        cidLine2.Text = "Line-2 : "

        Dim dtmCurrentTime As DateTime = DateTime.Now
        ' Time uses a 12-hour clock with AM/PM and date uses two-digit month/day/year; neither
        ' contains a comma, so the CSV columns stay aligned.
        Dim logTime As String = dtmCurrentTime.ToString("hh:mm tt")

        Dim logDate As String = dtmCurrentTime.ToString("MM/dd/yy")

        callt1.Text = "M"

        callDirection = "M"


        If callerName = "" Then
            callerName = "NA"
        End If

        callLogMode = "2"

        ' Row columns in order: milTxT text, number, a fixed 0, trimmed caller name, date, time,
        ' direction "M", log mode "2"; a comma inside the caller name would add an extra column.
        logRow = milTxT.Text + ","
        logRow = logRow + cidLogNum2.Text
        logRow = logRow + ",0,"
        logRow = logRow + Trim(callerName)
        logRow = logRow + ","
        logRow = logRow + logDate
        logRow = logRow + ","
        logRow = logRow + logTime
        logRow = logRow + ","
        logRow = logRow + callDirection
        logRow = logRow + ","
        logRow = logRow + callLogMode

        ' The same row is appended to two files, one named from dateTxT and one from dateTxT
        ' followed by dayTxT; each StreamWriter opens in append mode, creating the file if it is
        ' missing.
        strFile = "C:\powerdialer\logs\" + dateTxT.Text + "calllog.csv"

        logWriter = New StreamWriter(strFile, True)
        logWriter.WriteLine(logRow)
        logWriter.Close()

        strDayFile = "C:\powerdialer\logs\" + dateTxT.Text + dayTxT.Text + "calllog.csv"

        logWriter = New StreamWriter(strDayFile, True)
        logWriter.WriteLine(logRow)
        logWriter.Close()

        ' The missed-call label stays visible, and the number, name and line-2 marker fields are
        ' emptied so that the next call starts from blank boxes.
        missedCallLabel.Visible = True
        PhoneNumTxT.Text = ""
        cidLogNum2.Text = ""
        EditPhoneNo.Text = ""
        callt1.Text = ""
        CIDNameLab.Text = ""
        callName.Text = ""

    End Sub


    ''' <summary>
    ''' The form width is set before error skipping is turned on; all later settings reads are
    ''' skipped on failure.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 270

        On Error Resume Next

        Dim szIniFile As String = "c:\powerdialer\bin\clickdialer.ini"

        ' The stored clipboard setting is converted into a CheckState, and Button7 is hidden when
        ' it is unchecked.
        CheckBox2.CheckState = ReadINI("System", "copytoclipboard", szIniFile)

        If CheckBox2.CheckState = -1 Then
            Button7.Visible = True
        End If

        If CheckBox2.CheckState = CheckState.Unchecked Then
            Button7.Visible = False
        End If

        HidePanel.Visible = True


    End Sub


    ''' <summary>
    ''' Splits the customer number by fixed character positions into account fields; Mid returns ""
    ''' when the start is past the end, so a short value gives empty user names.
    ''' </summary>
    Private Sub cusNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cusNumber.TextChanged

        Dim ver As String

        ver = "2.0.35"

        ' The third character alone decides the CheckBoxDC tick: "6" ticks it and any other value
        ' clears it.
        If Mid(cusNumber.Text, 3, 1) = "6" Then
            CheckBoxDC.Checked = True
        End If

        If Mid(cusNumber.Text, 3, 1) <> "6" Then
            CheckBoxDC.Checked = False
        End If


        ' The website button is hidden first and shown again only for the "LM" and "CT" prefixes,
        ' so every other prefix leaves it hidden.
        websiteCmd.Visible = False

        If Mid(cusNumber.Text, 1, 2) = "CZ" Then
            ' For a "CZ" prefix the password is the whole customer number followed by the
            ' left-trimmed extension password, and the window title gets the version string.
            EditAccountAuthPassword.Text = (cusNumber.Text) + (LTrim(ExtPwTxT.Text))
        End If

        If Mid(cusNumber.Text, 1, 2) = "CZ" Then
            Me.Text = "Click Dialer v" + ver
        End If

        ' Characters 7 to 14 become both the user name and the auth login, and characters 3 to 6
        ' become the prefix of both the domain and the proxy host.
        EditAccountUserName.Text = Mid(cusNumber.Text, 7, 8)
        EditAccountAuthLogin.Text = Mid(cusNumber.Text, 7, 8)

        EditAccountDomain.Text = (Mid(cusNumber.Text, 3, 4)) + ".melvenia.com"
        EditAccountSIPProxy.Text = (Mid(cusNumber.Text, 3, 4)) + ".melvenia.com"

        If Mid(cusNumber.Text, 1, 2) = "LM" Then
            websiteCmd.Visible = True
        End If

        If Mid(cusNumber.Text, 1, 2) = "CT" Then
            websiteCmd.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Refuses to turn conferencing on until at least two lines are busy; resetting Checked to
    ''' False raises this event again, and that second call passes because Checked is now false.
    ''' </summary>
    Private Sub CheckStartConf_CheckedChanged(sender As Object, e As EventArgs) Handles CheckStartConf.CheckedChanged
        Dim i, nNumBusyLines As Integer
        nNumBusyLines = 0

        For i = 0 To m_nTotalLine - 1
            If VaxSIPUserAgentOCX.IsLineBusy(i) Then
                nNumBusyLines += 1
            End If
        Next i

        If nNumBusyLines < 2 And CheckStartConf.Checked = True Then
            CheckStartConf.Checked = False
            MessageBox.Show("Dial/receive more than one calls and then click start conference check box.", "VaxVoIP SDK")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Mute requests go to the line selected in ListLines, and the per-line array is updated only
    ''' when the control reports success, so it always matches what the control accepted.
    ''' </summary>
    Private Sub CheckMuteLineSPK_CheckedChanged(sender As Object, e As EventArgs) Handles CheckMuteLineSPK.CheckedChanged
        Dim nCurLineIndex As Integer
        nCurLineIndex = ListLines.SelectedIndex
        If VaxSIPUserAgentOCX.MuteLineSPK(nCurLineIndex, CheckMuteLineSPK.Checked) = False Then
            ErrorMessages()
            Exit Sub
        End If
        m_arrayMuteLineSPK(nCurLineIndex) = CheckMuteLineSPK.Checked
    End Sub

    Private Sub CheckMuteLineMIC_CheckedChanged(sender As Object, e As EventArgs) Handles CheckMuteLineMIC.CheckedChanged
        Dim nCurLineIndex As Integer
        nCurLineIndex = ListLines.SelectedIndex
        If VaxSIPUserAgentOCX.MuteLineMIC(nCurLineIndex, CheckMuteLineMIC.Checked) = False Then
            ErrorMessages()
            Exit Sub
        End If
        m_arrayMuteLineMIC(nCurLineIndex) = CheckMuteLineMIC.Checked
    End Sub


    ''' <summary>
    ''' Looping ring sound: ring2 is used when another call is already active or the Ring2 option is
    ''' set; otherwise ring3 is used when "^" sits at index 2 or later in ringCallerName, and ring
    ''' is used in every other case.
    ''' </summary>
    Private Sub StartTone()

        Dim intIndex As Integer

        intIndex = ringCallerName.IndexOf("^")

        If multiCallChk.Checked = True Then
            'do nothing
        Else

            If cidLine1.Text = "Line-1 : BUSY" Then
                Exit Sub
            End If

            If Ring2CheckBox.Checked = True Then
                ' SND_ASYNC with SND_LOOP keeps the sound repeating until StopTone calls PlaySound
                ' with Nothing, and SND_NODEFAULT plays nothing when the file cannot be found.
                PlaySound("ring2.wav", 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
            End If

            If Ring2CheckBox.Checked Then
                Exit Sub
            End If

            If (intIndex > 1) Then
            Else
                PlaySound("ring.wav", 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
                Exit Sub
            End If

            PlaySound("ring3.wav", 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
            Exit Sub

        End If

        ' A line-1 label that is neither the free nor the busy text ends the method without any
        ' sound.
        If cidLine1.Text = "Line-1 : FREE" Then

        Else
            If cidLine1.Text = "Line-1 : BUSY" Then
                PlaySound("ring2.wav", 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
            End If
            Exit Sub
        End If

        If (intIndex > 1) Then
        Else
            PlaySound("ring.wav", 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
            Exit Sub
        End If

        PlaySound("ring3.wav", 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)

    End Sub

    Private Sub StopTone()
        PlaySound(Nothing, 0, 0)
    End Sub

    ''' <summary>
    ''' StartDialTone and StopDialTone do nothing unless the dial-tone flag is set.
    ''' </summary>
    Private Sub StartDialTone()
        If m_bPlayDialTone = True Then
            StartTone()
        End If
    End Sub

    Private Sub StopDialTone()
        If m_bPlayDialTone = True Then
            StopTone()
        End If
    End Sub

    ''' <summary>
    ''' Any looping tone is stopped while the old flag is still set, so turning the option off
    ''' cannot leave a ring playing that StopDialTone would no longer stop.
    ''' </summary>
    Private Sub CheckPlayDialTone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPlayDialTone.CheckedChanged
        If m_bPlayDialTone = True Then
            StopTone()
        End If
        m_bPlayDialTone = CheckPlayDialTone.Checked
    End Sub

    ''' <summary>
    ''' The forced in-band DTMF setting is applied to every line from 0 to m_nTotalLine - 1, not
    ''' only to the selected line.
    ''' </summary>
    Private Sub CheckForceInbandDTMF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForceInbandDTMF.CheckedChanged
        Dim i As Integer
        For i = 0 To m_nTotalLine - 1
            If CheckForceInbandDTMF.Checked Then
                VaxSIPUserAgentOCX.EnableForceInbandDTMF(i)
            Else
                VaxSIPUserAgentOCX.DisableForceInbandDTMF(i)
            End If
        Next i
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToTransfer(ByVal sender As System.Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent) Handles VaxSIPUserAgentOCX.OnFailToTransfer
        AddToStatusLog("Fail to Transfer: " + e.reasonPhrase)
    End Sub

    ''' <summary>
    ''' Both conference handlers send the current values of both checkboxes, so each call sets
    ''' listening and speaking together, but each handler updates only its own per-line array.
    ''' </summary>
    Private Sub CheckAllowListenConf_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAllowListenConf.CheckedChanged
        Dim nCurLineIndex As Integer
        nCurLineIndex = ListLines.SelectedIndex
        If VaxSIPUserAgentOCX.ConfAllowLine(nCurLineIndex, CheckAllowListenConf.Checked, CheckAllowSpeakConf.Checked) = False Then
            ErrorMessages()
            Exit Sub
        End If
        m_arrayAllowListenConf(nCurLineIndex) = CheckAllowListenConf.Checked
    End Sub

    Private Sub CheckAllowSpeakConf_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAllowSpeakConf.CheckedChanged
        Dim nCurLineIndex As Integer
        nCurLineIndex = ListLines.SelectedIndex
        If VaxSIPUserAgentOCX.ConfAllowLine(nCurLineIndex, CheckAllowListenConf.Checked, CheckAllowSpeakConf.Checked) = False Then
            ErrorMessages()
            Exit Sub
        End If

        m_arrayAllowSpeakConf(nCurLineIndex) = CheckAllowSpeakConf.Checked
    End Sub

    ''' <summary>
    ''' Returns 0 for left only, 1 for right only, and 2 when both channels or neither are selected.
    ''' </summary>
    Private Function SpkListenChannel(ByVal ListenLeft As Boolean, ByVal ListenRight As Boolean) As Short
        If ListenLeft = True And ListenRight = False Then
            SpkListenChannel = 0
        ElseIf ListenLeft = False And ListenRight = True Then
            SpkListenChannel = 1
        Else
            SpkListenChannel = 2
        End If
    End Function

    ''' <summary>
    ''' Nothing is sent without a recipient; the "Me:" echo and the clearing of the input happen
    ''' only after the control accepts the message, so a failed send keeps the text for a retry.
    ''' </summary>
    Private Sub BtnSendChatMsg_Click(sender As Object, e As EventArgs) Handles BtnSendChatMsg.Click
        If EditSendChatUserName.Text.Length = 0 Then Exit Sub
        If VaxSIPUserAgentOCX.ChatSendMessageText(EditSendChatUserName.Text, EditSendChatMsg.Text, 101, 0) = False Then
            ErrorMessages()
            Exit Sub
        End If
        ListChatMsg.Items.Add("Me: " + EditSendChatMsg.Text)
        EditSendChatMsg.Text = ""
    End Sub

    ''' <summary>
    ''' The contact is listed only after the control accepts it, and the first entry is selected
    ''' when nothing is selected yet, so Remove has a target.
    ''' </summary>
    Private Sub BtnAddChatContact_Click(sender As Object, e As EventArgs) Handles BtnAddChatContact.Click
        If VaxSIPUserAgentOCX.ChatAddContact(EditChatContact.Text) = False Then
            ErrorMessages()
            Exit Sub
        End If
        ListChatContact.Items.Add(EditChatContact.Text)
        If ListChatContact.SelectedIndex = -1 Then ListChatContact.SelectedIndex = 0

        EditChatContact.Text = ""
    End Sub

    Private Sub BtnRemoveChatContact_Click(sender As Object, e As EventArgs) Handles BtnRemoveChatContact.Click
        If ListChatContact.SelectedIndex = -1 Then Exit Sub
        ' The selected list item is passed as the contact; after a status update this item text
        ' includes the " [Status]" suffix.
        If VaxSIPUserAgentOCX.ChatRemoveContact(ListChatContact.Items(ListChatContact.SelectedIndex)) = False Then
            ErrorMessages()
            Exit Sub
        End If
        ListChatContact.Items.RemoveAt(ListChatContact.SelectedIndex)
    End Sub

    Private Sub ComboMyChatStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboMyChatStatus.SelectedIndexChanged
        If ComboMyChatStatus.SelectedIndex = -1 Then Exit Sub
        ' The combo's selected index is passed directly as the status id.
        If VaxSIPUserAgentOCX.ChatSetMyStatus(ComboMyChatStatus.SelectedIndex) = False Then
            ErrorMessages()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Maps ids 0 to 4 to status words; any other id gives an empty string.
    ''' </summary>
    Private Function GetStatusText(StatusId As Integer) As String
        Dim Status As String
        Status = ""
        Select Case StatusId
            Case 0
                Status = "Online"
            Case 1
                Status = "Offline"
            Case 2
                Status = "Away"
            Case 3
                Status = "On the phone"
            Case 4
                Status = "Busy"
        End Select
        Return Status
    End Function

    ''' <summary>
    ''' Each contact whose upper-cased item text contains the user name is rewritten as "name
    ''' [Status]"; the match is a substring match, so "101" also updates an item "1012", and
    ''' rewritten items still match on later updates.
    ''' </summary>
    Private Sub VaxSIPUserAgentOCX_OnChatContactStatus(sender As Object, e As _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent) Handles VaxSIPUserAgentOCX.OnChatContactStatus
        Dim ContactName As String
        For i As Integer = 0 To ListChatContact.Items.Count - 1
            ContactName = ListChatContact.Items(i)
            ContactName = ContactName.ToUpper()
            If ContactName.IndexOf(e.userName.ToUpper()) = -1 Then Continue For
            ListChatContact.Items(i) = e.userName + " [" + GetStatusText(e.statusId) + "]"
        Next i
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatRecvMsgText(sender As Object, e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent) Handles VaxSIPUserAgentOCX.OnChatRecvMsgText
        ' Marked-up messages are reduced to the text between the first ">" and the next "<", e.g.
        ' "<b>hi</b>" shows "hi". A message without a "<" after its first ">" is shown whole.
        Dim ChatPrefix As Integer = e.msgText.IndexOf(">")
        If ChatPrefix = -1 OrElse e.msgText.IndexOf("<", ChatPrefix) = -1 Then
            ListChatMsg.Items.Add(e.userName + ": " + e.msgText)
        Else
            ChatPrefix += 1
            Dim ChatSuffix As Integer = e.msgText.IndexOf("<", ChatPrefix)
            ListChatMsg.Items.Add(e.userName + ": " + e.msgText.Substring(ChatPrefix, ChatSuffix - ChatPrefix))
            ListChatMsg.TopIndex = ListChatMsg.Items.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' The typing notice names the user from the latest start event and is cleared by the stop
    ''' event whichever user sent it.
    ''' </summary>
    Private Sub VaxSIPUserAgentOCX_OnChatRecvMsgTypingStart(sender As Object, e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent) Handles VaxSIPUserAgentOCX.OnChatRecvMsgTypingStart
        LabelChatTyping.Text = e.userName + " is typing message"
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatRecvMsgTypingStop(sender As Object, e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent) Handles VaxSIPUserAgentOCX.OnChatRecvMsgTypingStop
        LabelChatTyping.Text = ""
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatSendMsgTextFail(sender As Object, e As _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent) Handles VaxSIPUserAgentOCX.OnChatSendMsgTextFail
        AddToStatusLog("Send Message Fail.")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatSendMsgTextSuccess(sender As Object, e As _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent) Handles VaxSIPUserAgentOCX.OnChatSendMsgTextSuccess
        AddToStatusLog("Send Message Success.")
    End Sub

    ''' <summary>
    ''' Without a forward number the box is unticked; with a number, both ticking and unticking are
    ''' passed to the control as enable or disable.
    ''' </summary>
    Private Sub CheckForwardCall_CheckedChanged(sender As Object, e As EventArgs) Handles CheckForwardCall.CheckedChanged
        If EditForwardCallPhoneNo.Text = "" Then
            MsgBox("Please enter a phone number.")
            CheckForwardCall.Checked = False
        Else
            If VaxSIPUserAgentOCX.ForwardCall(CheckForwardCall.Checked, EditForwardCallPhoneNo.Text) = False Then
                ErrorMessages()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each voice option passes a fixed value to VoiceChanger: -1 for the Normal option and rising
    ''' multiples of 4 for the others.
    ''' </summary>
    Private Sub RadioVCNormal_CheckedChanged(sender As Object, e As EventArgs)
        VaxSIPUserAgentOCX.VoiceChanger(-1)
    End Sub

    Private Sub RadioVCGrandpa_CheckedChanged(sender As Object, e As EventArgs)
        VaxSIPUserAgentOCX.VoiceChanger(4)
    End Sub

    Private Sub RadioVCTeen_CheckedChanged(sender As Object, e As EventArgs)
        VaxSIPUserAgentOCX.VoiceChanger(8)
    End Sub

    Private Sub RadioVCHouseHold_CheckedChanged(sender As Object, e As EventArgs)
        VaxSIPUserAgentOCX.VoiceChanger(12)
    End Sub

    Private Sub RadioVCHelium_CheckedChanged(sender As Object, e As EventArgs)
        VaxSIPUserAgentOCX.VoiceChanger(16)
    End Sub

    Private Sub RadioVCChipmunk_CheckedChanged(sender As Object, e As EventArgs)
        VaxSIPUserAgentOCX.VoiceChanger(20)
    End Sub

    ''' <summary>
    ''' This button and SaveSettings2 both save the settings through SaveIniData.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveIniData()
    End Sub

    ''' <summary>
    ''' Loads all settings, nearly all from the "System" section; any read or conversion that fails
    ''' is skipped and leaves that control as it was.
    ''' </summary>
    Public Sub LoadIniData()

        On Error Resume Next

        Dim szIniFile As String = "c:\powerdialer\bin\clickdialer.ini"
        Dim adminAccess As String

        AppTextBox.Text = ReadINI("System", "appname", szIniFile)
        ' Setting cusNumber fires cusNumber_TextChanged when the text changes, but the account,
        ' domain and proxy fields read next overwrite what it derived, and CheckBoxDC is later
        ' replaced by the stored value.
        cusNumber.Text = ReadINI("System", "cusNumber", szIniFile)

        EditAccountDisplayName.Text = ReadINI("System", "Displayname", szIniFile)
        EditAccountUserName.Text = ReadINI("System", "AuthLogin", szIniFile)
        EditAccountAuthLogin.Text = ReadINI("System", "Login", szIniFile)
        EditAccountAuthPassword.Text = ReadINI("System", "Password", szIniFile)
        ExtPwTxT.Text = ReadINI("System", "PasswordExt", szIniFile)
        AWSCheckBox.CheckState = ReadINI("System", "AWSPam", szIniFile)
        EditAccountDomain.Text = ReadINI("System", "SIPProxy", szIniFile)
        EditAccountSIPProxy.Text = ReadINI("System", "OutBoundProxy", szIniFile)

        macAddressTxT.Text = ReadINI("System", "Code", szIniFile)
        byteTxT.Text = ReadINI("System", "bytesize", szIniFile)

        ' Missing values fall back to defaults: 15 for the byte size and, below, 5560 for the
        ' port.
        If byteTxT.Text = "" Then
            byteTxT.Text = "15"
        End If

        RecordAllCalls.CheckState = ReadINI("System", "recordall", szIniFile)
        filePathTxt.Text = ReadINI("System", "wavpath", szIniFile)

        LMUser.Text = ReadINI("System", "LMUser", szIniFile)
        LMPass.Text = ReadINI("System", "LMPass", szIniFile)
        LMWGroup.Text = ReadINI("System", "LMWGroup", szIniFile)

        multiCallChk.Checked = ReadINI("System", "multiline", szIniFile)
        Ring2CheckBox.Checked = ReadINI("System", "Ring2", szIniFile)
        progCombo.Text = ReadINI("System", "progdelay", szIniFile)

        adminAccess = ReadINI("Data", "adminaccess", szIniFile)

        ' The customer number box is enabled only when the "Data" section stores adminaccess as
        ' "1".
        If adminAccess = "1" Then
            cusNumber.Enabled = True
        End If
        telCheck.CheckState = ReadINI("System", "usetel", szIniFile)
        CheckBoxDC.CheckState = ReadINI("System", "dcserver", szIniFile)
        CheckBox1.CheckState = ReadINI("System", "randomport", szIniFile)
        portLabel.Text = ReadINI("System", "portnumber", szIniFile)

        If portLabel.Text = "" Then
            portLabel.Text = "5560"
        End If

        internationalChk.CheckState = ReadINI("System", "intCalls", szIniFile)

        Dim dtmCurrentTime As DateTime = DateTime.Now
        Dim seconds As String = dtmCurrentTime.ToString("ss")


        ' With random ports on, the port is "57" followed by the current two-digit second, so a
        ' load at 42 seconds gives "5742", always in 5700 to 5759; unchecked forces 5560 over any
        ' stored port, and an indeterminate state keeps the stored or default port.
        If CheckBox1.CheckState = CheckState.Checked Then
            portLabel.Text = "57" + seconds
        End If

        If CheckBox1.CheckState = CheckState.Unchecked Then
            portLabel.Text = "5560"
        End If

    End Sub

    Private Sub SaveSettings2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettings2.Click
        SaveIniData()
    End Sub

End Class
