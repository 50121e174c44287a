' Handles the SIP user agent control's events for this form: call-progress responses start and
' stop the local dial tone, connect and hang-up events update the line list and call controls, and
' each logged hang-up appends a CSV row to two call-log files. TimerTick polls every line's state
' into the ListLines text items and copies the first two items into cidLine1 and cidLine2. The
' hang-up handler later reads those two labels to choose the call length it logs and to decide
' whether to clear the caller-ID fields. Recording goes through CheckStartRecording: its
' CheckedChanged handler names the file and starts or stops recording on the selected line, and
' the timer keeps the checkbox in step with the control's real recording state. The volume sliders
' and the control's volumes convert by a factor of 25 in both directions.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub VaxSIPUserAgentOCX_OnDisconnectCall(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent) Handles VaxSIPUserAgentOCX.OnDisconnectCall
        On Error Resume Next
        RedialClick.Enabled = True
        Dim strFile As String
        ' lineno is a String compared with 0 and 1, so VB converts it to a number for each
        ' comparison; for example, "1" = 1 is True.
        Dim lineno As String = 0
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Hung up.")
        lineno = e.lineNo
        BtnHangUp.Visible = False
        Statustxt.Text = ""
        RejectClick.Visible = False
        PopUrlClick.Visible = False
        Dim logNumber, callLength As String
        Dim logRow As String
        Dim SWriter, nwriter As StreamWriter
        Dim logDate, logTime As String
        Dim fday As Date = Date.Now
        logTime = fday.ToString("hh:mm tt")
        logDate = fday.ToString("MM/dd/yy")
        logNumber = "NO CID"
        If lineno = 0 Then
            logNumber = cidLogNum1.Text
        End If
        If lineno = 1 Then
            logNumber = cidLogNum2.Text
        End If
        callLength = "0"
        If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
            callLength = calllenLab.Text
        End If
        If cidLine1.Text = "Line-1 : BUSY" And cidLine2.Text = "Line-2 : FREE" Then
            callLength = calllenLab1.Text
        End If
        ' A row is written only when the chosen number text is non-empty. "NO CID" is non-empty,
        ' so a hang-up on a line other than 0 or 1 is still logged.
        If logNumber = "" Then

        Else
            ' callerName is a form field, so once it is set to "NA" it stays that way for later calls
            ' until something else changes it.
            If callerName = "" Then
                callerName = "NA"
            End If
            callLogMode = "1"
            ' The CSV columns are id, number, length, name, date, 12-hour time, callDirection and "1". No
            ' field is quoted, so a comma in any of them shifts the columns.
            logRow = milTxT.Text & "," & logNumber & "," & callLength & "," & Trim(callerName) & "," & logDate & "," & logTime & "," & callDirection & "," & callLogMode

            ' The same row goes to a per-dateTxT file and a per-dateTxT-plus-dayTxT file. Opening
            ' with append True adds to an existing file or creates a new one.
            strFile = "C:\powerdialer\logs\" & dateTxT.Text & "calllog.csv"
            SWriter = New StreamWriter(strFile, True)
            SWriter.WriteLine(logRow)
            SWriter.Close()
            strFile = "C:\powerdialer\logs\" & dateTxT.Text & dayTxT.Text & "calllog.csv"
            nwriter = New StreamWriter(strFile, True)
            nwriter.WriteLine(logRow)
            nwriter.Close()
            CIDNameLab.Text = ""
            callName.Text = ""
            Statustxt.Text = "Ready..."
            ' Writes "hangup" as the command value in the System section of the click-to-call INI
            ' file. This runs only for calls that produced a log row.
            WriteINI("System", "command", "hangup", "c:\powerdialer\clicktocall\hangup.txt")
        End If
        ' PerformClick runs the save button's Click handler synchronously. EditSaveFileName still
        ' holds the path that was set when recording last started.
        BtnSaveToWaveFile.PerformClick()
        Statustxt.Text = "Ready..."
        EditPhoneNo.Text = ""
        CallStateTxT.Text = ""
        lisCallTxT.Text = ""
        ' These four blocks share one condition. The caller-ID numbers, status and name are
        ' cleared only when both lines showed FREE at the last timer poll, so the fields are kept
        ' while another call is still up.
        If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
            cidLogNum1.Text = ""
        End If
        If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
            cidLogNum2.Text = ""
        End If
        If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
            Statustxt.Text = "Ready..."
        End If
        If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then
            CIDNameLab.Text = ""
        End If
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToConnect(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent) Handles VaxSIPUserAgentOCX.OnFailToConnect
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Fail to connect.")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnIncomingCallRingingStart(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent) Handles VaxSIPUserAgentOCX.OnIncomingCallRingingStart
        ' With multiCallChk unchecked, a new incoming call gets no ring tone while CallStateTxT
        ' reads "BUSY". Otherwise the tone plays only if CheckPlayRingTone is checked.
        If multiCallChk.Checked = True Then

        Else
            If CallStateTxT.Text = "BUSY" Then
                Exit Sub
            End If

        End If
        If CheckPlayRingTone.Checked Then
            StartTone()
        End If
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnIncomingCallRingingStop(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent) Handles VaxSIPUserAgentOCX.OnIncomingCallRingingStop
        ' When ringing ends, the call id is removed from the pending list and the ring tone is
        ' stopped.
        RemoveCallIdFromList(e.callId)

        StopTone()

    End Sub

    Private Sub VaxSIPUserAgentOCX_OnPlayWaveDone(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnPlayWaveDoneEvent) Handles VaxSIPUserAgentOCX.OnPlayWaveDone
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Play wave done.")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnProvisionalResponse(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnProvisionalResponseEvent) Handles VaxSIPUserAgentOCX.OnProvisionalResponse
        ' SIP 180 (Ringing) starts the local dial tone and 183 (Session Progress) stops it. Every
        ' other provisional code is only logged.
        If e.statusCode = 180 Then
            StartDialTone()
        ElseIf e.statusCode = 183 Then
            StopDialTone()
        End If
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnGeneralFailureResponse(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent) Handles VaxSIPUserAgentOCX.OnGeneralFailureResponse
        ' Each final-failure handler stops the dial tone, so a tone started by a 180 does not keep
        ' playing after the call fails.
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & " Response: " & e.reasonPhrase)
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnRedirectionResponse(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnRedirectionResponseEvent) Handles VaxSIPUserAgentOCX.OnRedirectionResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnRequestFailureResponse(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnRequestFailureResponseEvent) Handles VaxSIPUserAgentOCX.OnRequestFailureResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnServerFailureResponse(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnServerFailureResponseEvent) Handles VaxSIPUserAgentOCX.OnServerFailureResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    ''' <summary>
    ''' Runs when a call connects. A line that is not the one selected in ListLines is put on hold
    ''' at once and labelled HOLD; the selected line is labelled BUSY. The sliders are then set from
    ''' the control's volumes, the timetick timer is enabled, and recording is started if
    ''' RecordAllCalls is checked.
    ''' </summary>
    Private Sub VaxSIPUserAgentOCX_OnSuccessToConnect(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent) Handles VaxSIPUserAgentOCX.OnSuccessToConnect
        On Error Resume Next
        Dim sSpkVol As Integer
        Dim sMicVol As Integer
        Dim counterFile As String
        Dim actCount As String
        StopDialTone()
        If e.lineNo <> ListLines.SelectedIndex Then
            VaxSIPUserAgentOCX.HoldLine(e.lineNo)
            ListLines.Items(e.lineNo) = "Line-" & Trim(Str(e.lineNo + 1)) & " : HOLD"
        Else
            ListLines.Items(e.lineNo) = "Line-" & Trim(Str(e.lineNo + 1)) & " : BUSY"
        End If
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Success to connect.")
        sSpkVol = VaxSIPUserAgentOCX.GetSpkVolume()
        ' The control's volume is divided by 25 to get the slider step; for example, a speaker
        ' volume of 250 puts the slider at 10. CInt rounds, so 37 / 25 = 1.48 becomes 1.
        SliderSpkVol.Value = CInt(sSpkVol / 25)
        sMicVol = VaxSIPUserAgentOCX.GetMicVolume()
        SliderMicVol.Value = CInt(sMicVol / 25)
        CheckMicBoost.Checked = VaxSIPUserAgentOCX.IsMicBoostEnable()
        timetick.Enabled = True
        If RecordAllCalls.Checked = True Then
            ' Setting Checked raises CheckStartRecording_CheckedChanged, which names the recording
            ' file and starts recording on the selected line.
            CheckStartRecording.Checked = True
        End If
        recordClick.Enabled = True
        ' Only customer numbers that begin with "LA" or "CA" reach the counter below. For any
        ' other number, the counter file is deleted and the handler returns; an error from a
        ' missing file is skipped.
        If Mid(cusNumber.Text, 1, 2) = "LA" Then
            GoTo jumpo
        End If
        If Mid(cusNumber.Text, 1, 2) = "CA" Then
            GoTo jumpo
        End If
        Kill("C:\powerdialer\bin\counter.dat")
        Exit Sub
jumpo:
        counterFile = "C:\powerdialer\bin\counter.dat"
        ' The counter is kept as text in the INI file and read back with Val. Once it exceeds 200,
        ' each connect is hung up, the message is shown and the count stops growing. Otherwise the
        ' count goes up by one; for example, 200 is written back as 201, so the next such connect
        ' is ended.
        actCount = ReadINI("System", "number", counterFile)
        If Val(actCount) > 200 Then
            BtnHangUp.PerformClick()
        End If
        If Val(actCount) > 200 Then
            MsgBox("Your Trial Has ended")
        End If
        If Val(actCount) > 200 Then
            Exit Sub
        End If
        actCount = Val(actCount) + 1
        WriteINI("System", "number", actCount, counterFile)

    End Sub

    Private Sub VaxSIPUserAgentOCX_OnTryingToRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnTryingToRegister
        AddToStatusLog("Trying to register.")
        Statustxt.Text = "Trying to register."
        BadRegLabel.Visible = False
        Statustxt.Visible = True
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnSuccessToRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnSuccessToRegister
        AddToStatusLog("Success to register.")

        BadRegLabel.Visible = False
        Statustxt.Text = "Ready..."
        Statustxt.Visible = True
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToRegisterEx(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnFailToRegisterExEvent) Handles VaxSIPUserAgentOCX.OnFailToRegisterEx
        ' The reason phrase is kept in the status log. Statustxt ends up showing only the short
        ' message, and BadRegLabel stays visible until a later register attempt hides it.
        AddToStatusLog("Failed: " & e.reasonPhrase)
        Statustxt.Text = "Fail to Register: " & e.reasonPhrase
        Statustxt.Text = "Fail to Register"
        BadRegLabel.Visible = True
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnTryingToReRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnTryingToReRegister
        AddToStatusLog("Trying to Re-Register.")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToReRegisterEx(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnFailToReRegisterExEvent) Handles VaxSIPUserAgentOCX.OnFailToReRegisterEx
        AddToStatusLog("Fail to Re-Register: " & e.reasonPhrase)
        Statustxt.Text = "Fail to Re-Register: " & e.reasonPhrase
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnSuccessToReRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnSuccessToReRegister
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnTryingToUnRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnTryingToUnRegister
        AddToStatusLog("Trying to Unregister.")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnSuccessToUnRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnSuccessToUnRegister
        AddToStatusLog("Unregistered successfully.")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToUnRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnFailToUnRegister
        AddToStatusLog("Fail to unregister.")
    End Sub

    Private Sub SliderSpkVol_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderSpkVol.Scroll
        ' Slider steps are multiplied by 25 before being set on the control; for example, step 4
        ' sets volume 100. This reverses the division done on connect.
        VaxSIPUserAgentOCX.SetSpkVolume(SliderSpkVol.Value * 25)
    End Sub

    Private Sub SliderMicVol_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles SliderMicVol.Scroll
        VaxSIPUserAgentOCX.SetMicVolume(SliderMicVol.Value * 25)
    End Sub

    Private Sub UpdateSoundDevices()
        Dim n As Integer
        Dim i As Integer
        'audio input devices
        ComboAudioIn.Items.Clear()
        ComboAudioIn.Items.Add("Default Device")
        ' Entry 0 of each combo is "Default Device", so combo index k lists the control's device k
        ' - 1. If the total is 0, n is -1 and the loop adds nothing.
        n = VaxSIPUserAgentOCX.GetAudioInDevTotal() - 1
        For i = 0 To n
            ComboAudioIn.Items.Add(VaxSIPUserAgentOCX.GetAudioInDevName(i))
        Next i
        ComboAudioIn.SelectedIndex = 0

        'audio output devices
        ComboAudioOut.Items.Clear()
        ComboAudioOut.Items.Add("Default Device")
        n = VaxSIPUserAgentOCX.GetAudioOutDevTotal() - 1
        For i = 0 To n
            ComboAudioOut.Items.Add(VaxSIPUserAgentOCX.GetAudioOutDevName(i))
        Next i
        ComboAudioOut.SelectedIndex = 0
    End Sub

    Private Sub UpdateStatusCombo()
        ComboMyChatStatus.Items.Clear()
        ComboMyChatStatus.Items.Add("Online")
        ComboMyChatStatus.Items.Add("Offline")
        ComboMyChatStatus.Items.Add("Away")
        ComboMyChatStatus.Items.Add("On the phone")
        ComboMyChatStatus.Items.Add("Busy")
        ComboMyChatStatus.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Returns the selected line if it is free; otherwise, the lowest-numbered free line from 0 to
    ''' m_nTotalLine - 1. All callers must handle a return of -1.
    ''' </summary>
    Private Function FindLine() As Integer
        Dim nLine As Integer
        Dim i As Integer

        nLine = ListLines.SelectedIndex
        If VaxSIPUserAgentOCX.IsLineBusy(nLine) = False Then
            Return nLine
        End If

        'could not find free line from listbox, then match free line 
        For i = 0 To m_nTotalLine - 1
            If VaxSIPUserAgentOCX.IsLineBusy(i) = False Then
                Return i
            End If
        Next

        Return -1 'all lines are busy
    End Function

    Private Sub UpdateListLine(ByVal LineNo As Integer)

    End Sub

    Private Sub TimerTick_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTick.Tick
        On Error Resume Next
        Dim nLine As Integer
        Dim sTemp As String

        ' milTxT is rebuilt every tick from dateTxT, dayTxT and the 24-hour time (HHmmss). The
        ' hang-up handler writes it as the first CSV column.
        milTxT.Text = dateTxT.Text & dayTxT.Text & Date.Now.ToString("HHmmss")

        'if not updated on the DN list
        If ListLines.Items.Count = 0 Then
            ' The list is filled only when it is empty, so each line keeps its item index for the
            ' rest of the run. The code below relies on index nLine being line nLine.
            For nLine = 0 To m_nTotalLine - 1
                ListLines.Items.Add("Line-" & Trim(Str(nLine + 1)) & " : FREE")
            Next
            ListLines.SelectedIndex = 0
        End If

        UpdateListLine(ListLines.SelectedIndex)

        ' Setting Checked here raises CheckedChanged, which builds a new file name on a start and calls
        ' StartRecording or StopRecording again for the selected line.
        If VaxSIPUserAgentOCX.IsRecording(ListLines.SelectedIndex) <> CheckStartRecording.Checked Then
            If VaxSIPUserAgentOCX.IsRecording(ListLines.SelectedIndex) Then
                CheckStartRecording.Checked = True
            Else
                CheckStartRecording.Checked = False
            End If
        End If
        'update dn lines
        For nLine = 0 To m_nTotalLine - 1
            ' cidLine1 and cidLine2 receive the item text before this tick updates it, so they
            ' trail the real state by up to one tick.
            sTemp = ListLines.Items(nLine)
            If nLine = 0 Then
                cidLine1.Text = sTemp
            End If
            If nLine = 1 Then
                cidLine2.Text = sTemp
            End If
            ' The states are checked in priority order: CLOSE if the line is not open; for a busy
            ' line, PLAYING, then HOLD, then BUSY; otherwise FREE. The IndexOf checks stop an item
            ' from being rewritten when it already shows its state.
            If VaxSIPUserAgentOCX.IsLineOpen(nLine) = False Then
                If sTemp.IndexOf("CLOSE") = -1 Then
                    ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : CLOSE"
                End If
            ElseIf VaxSIPUserAgentOCX.IsLineBusy(nLine) Then
                If VaxSIPUserAgentOCX.IsWaveFilePlaying(nLine) Then
                    If sTemp.IndexOf("PLAYING") = -1 Then
                        ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : PLAYING"
                    End If
                ElseIf VaxSIPUserAgentOCX.IsLineHold(nLine) Then
                    If sTemp.IndexOf("HOLD") = -1 Then
                        ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : HOLD"
                    End If
                Else
                    ' A busy line that already reads CONNECTING keeps that text and is not
                    ' relabelled BUSY by the timer.
                    If sTemp.IndexOf("BUSY") = -1 And sTemp.IndexOf("CONNECTING") = -1 Then
                        ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : BUSY"
                    End If
                End If
            Else
                If sTemp.IndexOf("FREE") = -1 Then
                    ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : FREE"

                End If
            End If
        Next nLine
    End Sub

    Private Sub CheckPlayRingTone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckPlayRingTone.CheckedChanged
        ' Unchecking the option silences a ring that is already playing. Checking it only affects
        ' the next incoming call.
        If CheckPlayRingTone.Checked = False Then
            StopTone()
        End If
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnDTMFDigit(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnDTMFDigitEvent) Handles VaxSIPUserAgentOCX.OnDTMFDigit
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Key-pressed: " & e.digit)
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' These two calls come before On Error Resume Next, so only the file delete that follows
        ' has its errors ignored.
        SaveIniData()
        StopTone()
        On Error Resume Next
        Kill("C:\Powerdialer\bin\smsrun.ini")
    End Sub

    Private Sub ProgressTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressTimer.Tick
        SpkProgBar.Value = VaxSIPUserAgentOCX.GetSpkSoundLevel()
        MicProgBar.Value = VaxSIPUserAgentOCX.GetMicSoundLevel()
    End Sub

    Private Sub AddToStatusLog(ByVal StatusLog As String)
        ListStatusLog.Items.Add(StatusLog)
        ' Scrolls the list to the newest entry and copies the trimmed text into statlb as the
        ' latest status.
        ListStatusLog.TopIndex = ListStatusLog.Items.Count - 1
        statlb.Text = Trim(StatusLog)
    End Sub

    Private Sub CheckStartRecording_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckStartRecording.CheckedChanged
        On Error Resume Next
        Dim nLine As Integer
        Dim bRec As Boolean
        If CheckStartRecording.Checked Then
            CheckStartRecording.Text = "Stop Recording Call"
        End If
        If CheckStartRecording.Checked = False Then
            CheckStartRecording.Text = "Start Recording Call"
        End If
        Dim fday As Date = Date.Now
        Dim recordingPath As String
        Dim dateStamp As String

        ' Recording starts or stops on the line selected in ListLines, not on the line that raised
        ' an event.
        nLine = ListLines.SelectedIndex
        If CheckStartRecording.Checked Then
            ' The recording name is number_MMdd HHmm ss.wav, for example "5551234_0315 1402 09.wav".
            ' It is built when recording starts; on stop it stays, so the save writes the file it names.
            dateStamp = fday.ToString("MMdd HHmm ss")
            recordNameTxT.Text = ""

            ' An empty folder field is first filled with the default messages folder, and that
            ' value stays in the field for later recordings.
            If filePathTxt.Text = "" Then
                filePathTxt.Text = "c:\powerdialer\messages"
            End If
            recordingPath = Trim(filePathTxt.Text) & "\" & Trim(PhoneNumTxT.Text) & "_" & dateStamp & ".wav"
            Me.recordNameTxT.Text = Trim(PhoneNumTxT.Text) & "_" & dateStamp & ".wav"
            EditSaveFileName.Text = recordingPath
            ' If StartRecording fails, the checkbox stays checked. On the next tick the timer sees
            ' the line is not recording and unchecks it, which runs this handler again and calls
            ' StopRecording.
            bRec = VaxSIPUserAgentOCX.StartRecording(nLine, 2, True)
            If bRec = False Then
                ErrorMessages()
                Exit Sub
            End If
        Else
            bRec = VaxSIPUserAgentOCX.StopRecording(nLine)
        End If
    End Sub

End Class
