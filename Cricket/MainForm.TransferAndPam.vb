' Handles the main form's call-control clicks: rejecting, dialing, transferring and joining lines,
' star-code transfers and dials, per-line hang-ups, plus browser lookups and helper programs.
' Every call goes through VaxSIPUserAgentOCX, and each call that returns False is reported by
' ErrorMessages. The handlers share form state: the cidLine1/cidLine2 label texts act as
' line-state flags ("FREE", "BUSY", "PLAYING"), cidLogNum1/cidLogNum2 hold each line's number for
' logging, and the callerName and callDirection fields feed the log rows. Each log row is
' comma-separated and appended to two CSV files, one named from dateTxT and one from dateTxT plus
' dayTxT.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rejects the call selected in ListIncomingCall. The same index is read from the parallel
    ''' ListIncomingCallIds list to get the call id, so the two lists must stay in step. An index of
    ''' -1 means nothing is selected, and the handler returns before touching the OCX. The handler
    ''' serves both RejectClick and BtnReject.
    ''' </summary>
    Private Sub RejectClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RejectClick.Click, BtnReject.Click
        Dim CallId As String, i As Integer, logMode As String
        Dim temp2, temp5, logNumber As String
        Dim logRow, callFileName As String
        Dim fs1 As StreamWriter
        Dim bRetCode As Boolean

        i = ListIncomingCall.SelectedIndex
        If (i = -1) Then Return

        CallId = ListIncomingCallIds.Items.Item(i)
        bRetCode = VaxSIPUserAgentOCX.RejectCall(CallId)
        If (bRetCode = False) Then
            ErrorMessages()
        Else
            StopTone()

            ' The number is read from the selection before RemoveCallIdFromList runs. Index 0 maps
            ' to cidLogNum1, index 1 to cidLogNum2, and any other index keeps "NO CID".
            logNumber = "NO CID"
            If (ListIncomingCall.SelectedIndex = 0) Then
                logNumber = cidLogNum1.Text
            End If
            If (ListIncomingCall.SelectedIndex = 1) Then
                logNumber = cidLogNum2.Text
            End If

            RemoveCallIdFromList(CallId)
            ' If removal left nothing selected while calls remain, the first call is selected so
            ' the next Reject has a target. For example, with two calls listed and one rejected,
            ' the remaining call becomes index 0.
            If (ListIncomingCall.SelectedIndex = -1) And (ListIncomingCall.Items.Count > 0) Then ListIncomingCall.SelectedIndex = 0

            Statustxt.Text = ""
            RejectClick.Visible = False
            PopUrlClick.Visible = False
            EditPhoneNo.Text = ""

            Dim currentTime As Date
            currentTime = Date.Now
            Dim logTime, logDate, callLength As String

            logTime = currentTime.ToString("hh:mm tt")
            logDate = currentTime.ToString("MM/dd/yy")

            callLength = "0"
            If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then
                callLength = calllenLab.Text
            End If
            If (cidLine1.Text = "Line-1 : BUSY") And (cidLine2.Text = "Line-2 : FREE") Then
                callLength = calllenLab1.Text
            End If

            ' The hang-up handlers log whatever callDirection holds, so after a reject they log "I" until
            ' callDirection is changed.
            callDirection = "I"

            callt1.Text = "M"

            ' This also changes the shared callerName field, so later log lines see "NA" until it is
            ' set again.
            If (callerName = "") Then callerName = "NA"

            logMode = "1"
            ' A rejected call is logged with a literal length of 0 and mode "1". Field order is
            ' milTxT, number, length, trimmed callerName, MM/dd/yy date, 12-hour time with AM/PM,
            ' direction, mode.
            logRow = milTxT.Text + "," + logNumber + ",0," + Trim(callerName) + "," + logDate + "," + logTime + "," + callDirection + "," + logMode

            ' open call log
            callFileName = "C:\powerdialer\logs\" + dateTxT.Text + "calllog.csv"
            ' Passing True to StreamWriter appends, creating the file if it is absent. Close
            ' flushes the row before the second file is opened. Both files receive the identical
            ' row.
            fs1 = New StreamWriter(callFileName, True)
            fs1.WriteLine(logRow)
            fs1.Close()
            callFileName = "C:\powerdialer\logs\" + dateTxT.Text + dayTxT.Text + "calllog.csv"
            fs1 = New StreamWriter(callFileName, True)
            fs1.WriteLine(logRow)
            fs1.Close()
            ' The call labels are cleared only after the row is built, because the row does not
            ' read them.
            callt1.Text = ""
            CallStateTxT.Text = ""
            CIDNameLab.Text = ""
            callName.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Opens a caller lookup page in the default browser, choosing the URL format from the exact
    ''' text of AppTextBox. An empty CIDPhone, or any AppTextBox value not matched below, does
    ''' nothing. On Error Resume Next makes any failure, such as Process.Start failing, silently
    ''' skip to the next statement.
    ''' </summary>
    Private Sub PopUrlClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopUrlClick.Click

        On Error Resume Next
        Dim dashedNumber, l2, lineDigits As String
        Dim nameDigits, areaCode, exchange As String
        Dim url As String = ""
        If (CIDPhone.Text = "") Then Exit Sub
        If (AppTextBox.Text = Trim("Xpress")) Then
            url = "https://lx.leadmastercrm.com/lm_sp.asp?u=" + LMUser.Text + "&p=" _
            + LMPass.Text + "&w=" + LMWGroup.Text + "&phone=" + CIDPhone.Text
            System.Diagnostics.Process.Start(url)
        ElseIf (AppTextBox.Text = Trim("XpressTAS")) Then
            ' The button is hidden while the first ten characters of CIDNameLab are taken as the
            ' number. That number then replaces CIDPhone before the URL is built.
            PopUrlClick.Visible = False
            Do
                nameDigits = Mid(CIDNameLab.Text, 1, 10)
            Loop Until Len(nameDigits >= 10)
            PopUrlClick.Visible = True
            CIDPhone.Text = nameDigits
            url = "https://lx.leadmastercrm.com/lm_sp.asp?u=" + LMUser.Text + "&p=" _
            + LMPass.Text + "&w=" + LMWGroup.Text + "&phone=" + CIDPhone.Text
            System.Diagnostics.Process.Start(url)
        ElseIf (AppTextBox.Text = Trim("solve360")) Then
            ' The number is split around the trimmed LMPass text. The first 3 characters come
            ' before it and characters 4 to 11 after it, so "5551234567" with pass P becomes "555"
            ' + P + "1234567".
            url = "https://secure.solve360.com/phonenumber/" & Mid(CIDPhone.Text, 1, 3) & Trim(LMPass.Text) & Mid(CIDPhone.Text, 4, 8)
            System.Diagnostics.Process.Start(url)
        ElseIf (AppTextBox.Text = Trim("less")) Then
            ' Splits into 3-3-4 groups, so "5551234567" becomes "555-123-4567". Mid returns only
            ' what exists, so shorter input gives short or empty groups.
            areaCode = Mid(CIDPhone.Text, 1, 3)
            exchange = Mid(CIDPhone.Text, 4, 3)
            lineDigits = Mid(CIDPhone.Text, 7, 4)
            dashedNumber = areaCode + "-" + exchange + "-" + lineDigits
            url = "https://www.lessannoyingcrm.com/app/Browse?Search=" + dashedNumber
            System.Diagnostics.Process.Start(url)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Dials the transfer number on line index 1 (shown as Line-2) after keeping only the digits.
    ''' The audio device arguments are the combo indices minus one, so combo entry 0 is passed as
    ''' -1.
    ''' </summary>
    Private Sub CallTranClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallTranClick.Click
        Dim ch, entered, digits As String
        Dim entryLength As Integer
        Dim i, charCode, temp2Len As Integer
        Dim bRetCode As Boolean, line As Integer


        If (EditTransferPhoneNo.Text = "") Then Exit Sub

        ListLines.SelectedIndex = 1
        line = 1
        'for each number the user enters strip all char not 0 -9)
        entered = EditTransferPhoneNo.Text
        entryLength = Len(entered)
        ch = ""
        digits = ""
        ' Asc codes 48 to 57 are '0' to '9'; any other character is dropped. For example, "(555)
        ' 123-4567" becomes "5551234567".
        For i = 1 To entryLength ' loop until end of string
            ch = Mid(entered, i, 1)
            charCode = Asc(ch)
            ' check the digits 0 - 9
            If (charCode < 48 Or charCode > 57) Then
                ch = "" ' not a number so delete
            End If
            digits = digits + ch
        Next i
        bRetCode = VaxSIPUserAgentOCX.DialCall(line, digits, (ComboAudioIn.SelectedIndex - 1), (ComboAudioOut.SelectedIndex - 1))
        If (bRetCode = False) Then
            ErrorMessages()
        Else
            AddToStatusLog("Line-" & Str(line + 1) & ": Dialing.")
            ListLines.Items.Item(line) = "Line-" & Trim(Str(line + 1)) & " : CONNECTING"

        End If
        ' The hang-up button is shown even when dialing failed.
        BtnHangUp.Visible = True
        If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then
            cidLogNum1.Text = EditPhoneNo.Text
        End If
        If (cidLine1.Text = "Line-1 : BUSY") And (cidLine2.Text = "Line-2 : FREE") Then
            cidLogNum2.Text = EditTransferPhoneNo.Text
        End If

    End Sub


    ''' <summary>
    ''' Left 800 moves the transfer panel off view; TransferPush shows it again at Left 8. Button6's
    ''' Click handler then runs synchronously through PerformClick.
    ''' </summary>
    Private Sub CloseTranPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTranPan.Click
        TransferPanel.Left = 800
        CIDNameLab.Text = ""
        callName.Text = ""
        Button6.PerformClick()
    End Sub

    ''' <summary>
    ''' Blocks the transfer panel when cusNumber starts with upper-case "CA". Otherwise it positions
    ''' the panel at (8, 145) and preloads the last saved transfer number from the INI file.
    ''' </summary>
    Private Sub TransferPush_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferPush.Click

        On Error Resume Next
        If (Mid(cusNumber.Text, 1, 2) = "CA") Then
            MessageBox.Show("This is off in Trial Mode.", "Help")
        End If
        If (Mid(cusNumber.Text, 1, 2) = "CA") Then
            Return
        End If
        TransferPanel.Left = 8
        TransferPanel.Top = 145

        EditTransferPhoneNo.Text = ReadINI("System", "Transfernum", "C:\powerdialer\bin\transfernum.ini")

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Writing the selection back to the INI file is what makes TransferPush offer it the next
        ' time.
        EditTransferPhoneNo.Text = ComboBox1.Text
        WriteINI("System", "Transfernum", EditTransferPhoneNo.Text, "C:\powerdialer\bin\transfernum.ini")

    End Sub

    Private Sub BtnConsultTransfer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsultTransfer.Click

        Dim bRetcode As Boolean


        ' return error message if transferring call to self
        If (ComboConsultLineA.SelectedIndex = ComboConsultLineB.SelectedIndex) Then
            MessageBox.Show("Please select two different lines.", "Help")
            Exit Sub
        End If
        ' else make the transfer
        bRetcode = VaxSIPUserAgentOCX.JoinTwoLine(ComboConsultLineA.SelectedIndex, ComboConsultLineB.SelectedIndex)
        If (bRetcode = False) Then
            ErrorMessages()
        Else
            ' set current line to first line
            ListLines.SelectedIndex = 0
            ' exit Transfer dialog
            TransferPanel.Left = 800
        End If

    End Sub

    ''' <summary>
    ''' Transfers the call on the selected line to a target taken from EditTransferPhoneNo. Text of
    ''' exactly 10 characters is used whole. Otherwise the target is everything before the first
    ''' space, so "5551234567 desk" gives "5551234567".
    ''' </summary>
    Private Sub BtnTransferCall_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransferCall.Click

        Dim s As String
        Dim target As String
        Dim nLine As Integer
        Dim i As Integer
        Dim entryLength As Integer
        Dim bRetcode As Boolean

        If (EditTransferPhoneNo.Text = "") Then Exit Sub
        i = 1
        entryLength = Len(EditTransferPhoneNo.Text)
        If (entryLength = 10) Then i = 11
        If (entryLength <> 10) Then
            ' Mid returns "" past the end of the text, so input without a space keeps scanning
            ' until i exceeds 50. The handler then exits without transferring, so "555123" is
            ' never sent.
            Do
                s = Mid(EditTransferPhoneNo.Text, i, 1)

                If (s = " ") Then
                    Exit Do
                End If
                i = i + 1
                If (i > 50) Then
                    Exit Sub
                End If

            Loop
        End If

        target = Mid(EditTransferPhoneNo.Text, 1, i - 1)
        i = 1
        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.TransferCallEx(nLine, target)
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        ' The panel is hidden whether or not the transfer succeeded.
        TransferPanel.Left = 800

    End Sub

    Private Sub PamRecStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PamRecStart.Click
        ' Width 270 is the narrow layout that several handlers here set; 532 is the wide layout.
        Me.Width = 270
        LisPanel.Visible = True

    End Sub

    ''' <summary>
    ''' Transfers the selected line's call to "*55" followed by the trimmed account user name, so
    ''' user "201" gives "*55201". Pam2 to Pam5 do the same with *56, *57, *58 and *54.
    ''' </summary>
    Private Sub Pam1Click_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pam1Click.Click

        Dim nLine As Integer
        Dim bRetcode As Boolean

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.TransferCallEx(nLine, "*55" + Trim(EditAccountUserName.Text))
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        EditPhoneNo.Text = ""

    End Sub

    ''' <summary>
    ''' Unlike the Pam*Click transfers, these handlers place a new call. cidLogNum1 is cleared
    ''' before BtnHangUp's handler runs synchronously, so that handler sees an empty value. The
    ''' button is then shown again and lisCallTxT marked "LIS" before dialing "*55" plus the trimmed
    ''' user name. PamLisClick1 to PamLisClick4 repeat this with *56, *57, *58 and *54.
    ''' </summary>
    Private Sub PamLisClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PamLisClick.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        cidLogNum1.Text = ""
        BtnHangUp.PerformClick()
        lisCallTxT.Text = "LIS"
        BtnHangUp.Visible = True

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.DialCall(nLine, "*55" + Trim(EditAccountUserName.Text), (ComboAudioIn.SelectedIndex - 1), (ComboAudioOut.SelectedIndex - 1))
        If (bRetcode = False) Then
            ErrorMessages()
        Else
        End If

    End Sub

    Private Sub showLis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showLis.Click
        LisPanel.Visible = False
    End Sub

    Private Sub phoneListShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phoneListShow.Click
        contactsFrm.Show()
    End Sub

    Private Sub loadFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadFolder.Click
        ' If the dialog leaves an empty path, filePathTxt_TextChanged replaces it with the default
        ' messages folder.
        FolderBrowserDialog1.Description = "Use the tree below to select a target folder:"
        FolderBrowserDialog1.ShowDialog()

        Try
            filePathTxt.Text = FolderBrowserDialog1.SelectedPath


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub recordClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recordClick.Click
        CheckStartRecording.Checked = True
    End Sub

    Private Sub PlayFolderClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayFolderClick.Click
        ' The trailing backslash makes Explorer open the folder itself.
        System.Diagnostics.Process.Start("explorer.exe", Trim(filePathTxt.Text) + "\")
        Me.Width = 270
    End Sub

    ''' <summary>
    ''' Empty or single-space text is reset to the default folder. Setting Text here raises
    ''' TextChanged again, but the new text matches neither test, so the recursion stops after one
    ''' pass.
    ''' </summary>
    Private Sub filePathTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filePathTxt.TextChanged
        If (filePathTxt.Text = "") Then
            filePathTxt.Text = "c:\powerdialer\messages"
        End If
        If (filePathTxt.Text = " ") Then
            filePathTxt.Text = "c:\powerdialer\messages"
        End If
    End Sub

    ''' <summary>
    ''' Switches to the wide layout and lists only the file names from the messages folder.
    ''' ListBox1_Click1 turns a clicked name back into a full path for EditPlayFileName.
    ''' </summary>
    Private Sub messagePush_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles messagePush.Click
        SettingsPanel.Visible = False
        LogPanel.Left = 266
        Me.Width = 532
        MoreSettings.Left = 276
        ListBox1.Visible = True
        ListBox1.Items.Clear()

        Dim info As New DirectoryInfo("c:\powerdialer\pammessages")
        Dim fileInfo As FileInfo() = info.GetFiles()
        Dim file As FileInfo

        For Each file In fileInfo
            ListBox1.Items.Add(file.Name)

        Next file
    End Sub

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditPlayFileName.Text = "c:\powerdialer\pammessages\" + ListBox1.Text
    End Sub

    Private Sub ListBox1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        EditPlayFileName.Text = "c:\powerdialer\pammessages\" + ListBox1.Text
    End Sub

    Private Sub RecordAllCalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordAllCalls.Click
        ' Saves settings on every click, so the state of RecordAllCalls is stored immediately.
        SaveIniData()
    End Sub

    Private Sub PamLisClick1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PamLisClick1.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        cidLogNum1.Text = ""
        BtnHangUp.PerformClick()
        lisCallTxT.Text = "LIS"
        BtnHangUp.Visible = True

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.DialCall(nLine, "*56" + Trim(EditAccountUserName.Text), (ComboAudioIn.SelectedIndex - 1), (ComboAudioOut.SelectedIndex - 1))
        If (bRetcode = False) Then
            ErrorMessages()
        Else
        End If

    End Sub

    Private Sub PamLisClick2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PamLisClick2.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        cidLogNum1.Text = ""
        BtnHangUp.PerformClick()
        lisCallTxT.Text = "LIS"
        BtnHangUp.Visible = True

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.DialCall(nLine, "*57" + Trim(EditAccountUserName.Text), (ComboAudioIn.SelectedIndex - 1), (ComboAudioOut.SelectedIndex - 1))
        If (bRetcode = False) Then
            ErrorMessages()
        Else
        End If

    End Sub

    Private Sub PamLisClick3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PamLisClick3.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        cidLogNum1.Text = ""
        BtnHangUp.PerformClick()
        lisCallTxT.Text = "LIS"
        BtnHangUp.Visible = True

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.DialCall(nLine, "*58" + Trim(EditAccountUserName.Text), (ComboAudioIn.SelectedIndex - 1), (ComboAudioOut.SelectedIndex - 1))
        If (bRetcode = False) Then
            ErrorMessages()
        Else
        End If

    End Sub

    Private Sub PamLisClick4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PamLisClick4.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        cidLogNum1.Text = ""
        BtnHangUp.PerformClick()
        lisCallTxT.Text = "LIS"
        BtnHangUp.Visible = True

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.DialCall(nLine, "*54" + Trim(EditAccountUserName.Text), (ComboAudioIn.SelectedIndex - 1), (ComboAudioOut.SelectedIndex - 1))
        If (bRetcode = False) Then
            ErrorMessages()
        Else
        End If

    End Sub

    Private Sub Pam2Click_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pam2Click.Click

        Dim nLine As Integer
        Dim bRetcode As Boolean

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.TransferCallEx(nLine, "*56" + Trim(EditAccountUserName.Text))
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        EditPhoneNo.Text = ""

    End Sub

    Private Sub Pam3Click_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pam3Click.Click

        Dim nLine As Integer
        Dim bRetcode As Boolean

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.TransferCallEx(nLine, "*57" + Trim(EditAccountUserName.Text))
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        EditPhoneNo.Text = ""

    End Sub

    Private Sub Pam4Click_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pam4Click.Click

        Dim nLine As Integer
        Dim bRetcode As Boolean

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.TransferCallEx(nLine, "*58" + Trim(EditAccountUserName.Text))
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        EditPhoneNo.Text = ""

    End Sub

    Private Sub Pam5Click_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pam5Click.Click

        Dim nLine As Integer
        Dim bRetcode As Boolean

        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.TransferCallEx(nLine, "*54" + Trim(EditAccountUserName.Text))
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        EditPhoneNo.Text = ""

    End Sub

    Private Sub BadRegLabel_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BadRegLabel.DoubleClick
        ' Double-clicking the warning hides it and re-enables CallerIDChange.
        BadRegLabel.Visible = False
        CallerIDChange.Enabled = True
    End Sub


    Private Sub missedCallLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles missedCallLabel.Click
        ' Uses the wide layout but parks MoreSettings at 550, compared with 276 in messagePush,
        ' and hides the message list before running CallLogOut's handler.
        missedCallLabel.Visible = False
        Me.Width = 532
        MoreSettings.Left = 550
        ListBox1.Visible = False
        CallLogOut.PerformClick()
    End Sub

    Private Sub HangupLine2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HangupLine2.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        ListLines.SelectedIndex = 1
        nLine = ListLines.SelectedIndex

        ' The log line is written even when Disconnect fails. nLine is always 1 here, so the
        ' number comes from cidLogNum2 and the mode is "2".
        bRetcode = VaxSIPUserAgentOCX.Disconnect(nLine)
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        StopDialTone()

        ' log the incoming call

        ' open calllog file for append
        Dim logNumber, logRow, callFileName As String
        Dim logMode As String
        Dim fs1 As StreamWriter


        Dim currentTime As Date
        currentTime = Date.Now
        Dim logTime, logDate As String

        logTime = currentTime.ToString("hh:mm tt")
        logDate = currentTime.ToString("MM/dd/yy")

        logNumber = "NO CID"
        If (nLine = 0) Then
            logNumber = cidLogNum1.Text
        End If
        If (nLine = 1) Then
            logNumber = cidLogNum2.Text
        End If

        If (callerName = "") Then callerName = "NA"

        logMode = "2"
        ' The length field comes from calllenLab1, which clearLineTimer_Tick resets to "0" once
        ' both lines show FREE.
        logRow = milTxT.Text + "," + logNumber + "," + calllenLab1.Text + "," + Trim(callerName) + "," + logDate + "," + logTime + "," + callDirection + "," + logMode

        ' open call log
        callFileName = "C:\powerdialer\logs\" + dateTxT.Text + "calllog.csv"
        fs1 = New StreamWriter(callFileName, True)
        fs1.WriteLine(logRow)
        fs1.Close()
        callFileName = "C:\powerdialer\logs\" + dateTxT.Text + dayTxT.Text + "calllog.csv"
        fs1 = New StreamWriter(callFileName, True)
        fs1.WriteLine(logRow)
        fs1.Close()
        ' end of log incoming call

        ListLines.SelectedIndex = 0

    End Sub

    Private Sub EditPhoneNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditPhoneNo.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops Enter from reaching the text box, so only BtnDial's click
            ' handler acts on it.
            e.SuppressKeyPress = True

            BtnDial.PerformClick()

        End If

    End Sub

    Private Sub HyperCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HyperCmd.Click
        On Error Resume Next
        ' Starts a helper program with a script path as its argument. Any launch failure is
        ' ignored because of On Error Resume Next.
        Process.Start("C:\PowerDialer\apps\autohotkey.exe", " C:\PowerDialer\apps\ClickCopy.ahk")
        Me.Width = 270
    End Sub

    Private Sub clearLineTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearLineTimer.Tick

        On Error Resume Next
        If (cidLine1.Text = "Line-1 : PLAYING") And (cidLine2.Text = "Line-2 : FREE") Then
            wavTimer.Enabled = True

        End If
        If (cidLine1.Text = "Line-1 : BUSY") And (cidLine2.Text = "Line-2 : FREE") Then
            wavTimer.Enabled = False

        End If
        If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then
            wavTimer.Enabled = False
        End If


        If (cidLine1.Text = "Line-1 : BUSY") And (cidLine2.Text = "Line-2 : FREE") Then
            timetick.Enabled = True
        End If

        If (cidLine1.Text = "Line-1 : BUSY") And (cidLine2.Text = "Line-2 : BUSY") Then
            timetick.Enabled = True
        End If
        If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : BUSY") Then
            timetick.Enabled = True
        End If
        ' With both lines FREE, both length labels reset to "0". That value is what the next
        ' hang-up row records until timetick changes them.
        If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then

            calllenLab.Text = "0"
        End If


        If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then
            calllenLab1.Text = "0"
        End If
        If (BtnOnline.Text = "Offline") Then
            Statustxt.Text = "Off Line..."
        End If

        ' While BtnOnline reads "Offline", the idle customer-number status is not shown, so "Off
        ' Line..." stays.
        If (BtnOnline.Text = "Offline") Then

            '  OFF LINE  

        Else


            If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then
                Statustxt.Text = "Customer # " + cusNumber.Text
            End If

        End If


        If (cidLine1.Text = "Line-1 : FREE") And (cidLine2.Text = "Line-2 : FREE") Then

            timetick.Enabled = False
        End If

    End Sub

    Private Sub HangUpTran1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HangUpTran1.Click
        Dim nLine As Integer
        Dim bRetcode As Boolean

        ListLines.SelectedIndex = 0
        nLine = ListLines.SelectedIndex
        ' nLine is always 0 here, so the number comes from cidLogNum1 and the mode is "1". The
        ' length is still read from calllenLab1.
        bRetcode = VaxSIPUserAgentOCX.Disconnect(nLine)
        If (bRetcode = False) Then
            ErrorMessages()
        End If
        ' log the incoming call
        StopDialTone()
        ' open calllog file for append
        Dim logNumber, logRow, callFileName As String
        Dim logMode As String
        Dim fs1 As StreamWriter


        Dim currentTime As Date
        currentTime = Date.Now
        Dim logTime, logDate As String

        logTime = currentTime.ToString("hh:mm tt")
        logDate = currentTime.ToString("MM/dd/yy")

        logNumber = "NO CID"
        If (nLine = 0) Then
            logNumber = cidLogNum1.Text
        End If
        If (nLine = 1) Then
            logNumber = cidLogNum2.Text
        End If

        If (callerName = "") Then callerName = "NA"

        logMode = "1"
        logRow = milTxT.Text + "," + logNumber + "," + calllenLab1.Text + "," + Trim(callerName) + "," + logDate + "," + logTime + "," + callDirection + "," + logMode

        ' open call log
        callFileName = "C:\powerdialer\logs\" + dateTxT.Text + "calllog.csv"
        fs1 = New StreamWriter(callFileName, True)
        fs1.WriteLine(logRow)
        fs1.Close()
        callFileName = "C:\powerdialer\logs\" + dateTxT.Text + dayTxT.Text + "calllog.csv"
        fs1 = New StreamWriter(callFileName, True)
        fs1.WriteLine(logRow)
        fs1.Close()
        ' end of log incoming call

        ListLines.SelectedIndex = 0
    End Sub

    Private Sub Label8_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.DoubleClick
        ' Double-clicking the label unlocks cusNumber for editing.
        cusNumber.Enabled = True
    End Sub

    Private Sub LMPanel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LMPanel.MouseMove
        ' Upper-cases cusNumber on every mouse move over LMPanel. TransferPush's trial check
        ' compares the first two characters with upper-case "CA".
        cusNumber.Text = UCase(cusNumber.Text)
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form1.Show()
    End Sub

    Private Sub popRecCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles popRecCmd.Click

        On Error Resume Next
        Dim bRetcode As Boolean
        Dim nLine As Integer

        If (EditTransferPhoneNo.Text = "") Then Exit Sub
        ListLines.SelectedIndex = 0
        nLine = ListLines.SelectedIndex
        bRetcode = VaxSIPUserAgentOCX.UnHoldLine(nLine)
        If (bRetcode = False) Then
            ErrorMessages()
        End If
    End Sub

    Private Sub websiteCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles websiteCmd.Click

        Dim ans
        Dim url, hostDigits, hostPrefix As String

        ' Copies macAddressTxT to the clipboard before asking Yes/No; vbDefaultButton2 makes No
        ' the default. On Yes, the host name is "pbx", or "dc" when CheckBoxDC is checked,
        ' followed by characters 3 to 6 of cusNumber. For example, "AB1234" gives "pbx1234". The
        ' address then opens in the browser and the form closes.
        My.Computer.Clipboard.SetText(macAddressTxT.Text)
        ans = MsgBox("If you do NOT have a DIY please click No. " & vbCrLf & vbCrLf & "If you have access to your portal click Yes." & vbCrLf & vbCrLf & " Your Password has been copied to the clipboard. [ " & macAddressTxT.Text & " ]", vbYesNo + vbDefaultButton2 + vbQuestion, "      Your Password has been copied to the clipboard.")
        If ans = vbYes Then
            hostDigits = Mid(cusNumber.Text, 3, 4)

            hostPrefix = "pbx"
            If (CheckBoxDC.CheckState = CheckState.Checked) Then
                hostPrefix = "dc"
            End If
            url = "http://" + hostPrefix + hostDigits + ".voiceportal.example"

            System.Diagnostics.Process.Start(url)
            Me.Close()
        Else

        End If

    End Sub

    Private Sub startRecorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startRecorder.Click

        On Error Resume Next
        Me.Width = 270
        ' The two tests are exclusive only for Checked and Unchecked. An Indeterminate AWSCheckBox
        ' launches neither program.
        If (AWSCheckBox.CheckState = CheckState.Unchecked) Then
            System.Diagnostics.Process.Start("C:\powerdialer\apps\CPAM.exe")
        End If
        If (AWSCheckBox.CheckState = CheckState.Checked) Then
            System.Diagnostics.Process.Start("C:\powerdialer\apps\CPAM1.exe")
        End If
    End Sub


End Class
