Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initializes the agent with the account in the settings panel and the port in portLabel.
    ''' </summary>
    Private Function InitVaxVoIPObject(ByVal MyIP As String) As Boolean
        If VaxSIPUserAgentOCX.Initialize(MyIP, Val(portLabel.Text), EditAccountUserName.Text, EditAccountAuthLogin.Text, EditAccountAuthPassword.Text, EditAccountDisplayName.Text, EditAccountDomain.Text, EditAccountSIPProxy.Text) = False Then
            ErrorMessages()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens the lines and lists each FREE, with the first selected, so the handlers that
    ''' BtnOnline sets off next have a line to work on.
    ''' </summary>
    Private Function OpenLines(ByVal MyIP As String, ByVal nTotalLine As Integer) As Boolean
        Dim nLine As Integer
        ListLines.Items.Clear()
        For nLine = 0 To nTotalLine - 1
            If VaxSIPUserAgentOCX.OpenLine(nLine, MyIP) = False Then
                ErrorMessages()
                Return False
            End If
            ListLines.Items.Add("Line-" & Trim(Str(nLine + 1)) & " : FREE")
        Next
        ListLines.SelectedIndex = 0
        Return True
    End Function

    ''' <summary>
    ''' Shows why the agent refused its last call.
    ''' </summary>
    Private Sub ErrorMessages()
        MsgBox(VaxSIPUserAgentOCX.GetErrorReason())
    End Sub

    ''' <summary>
    ''' ListIncomingCall holds the row of each id at the same index, so both go together.
    ''' </summary>
    Private Sub RemoveCallIdFromList(ByVal CallId As String)
        Dim nIndex As Integer = ListIncomingCallIds.Items.IndexOf(CallId)
        If nIndex = -1 Then Exit Sub
        ListIncomingCallIds.Items.RemoveAt(nIndex)
        ListIncomingCall.Items.RemoveAt(nIndex)
    End Sub

    ''' <summary>
    ''' Fills the combo with the lines of C:\powerdialer\bin\ListName + Extension, one entry a line.
    ''' </summary>
    Private Sub LoadComboBox(ByVal Combo As ComboBox, ByVal ListName As String, ByVal Extension As String)
        Try
            Combo.Items.AddRange(File.ReadAllLines("C:\powerdialer\bin\" & ListName & Extension))
        Catch ex As IOException
            ' With no list file yet, the combo stays empty.
        End Try
    End Sub

    Private Sub BtnDial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDial.Click
        Dim iLine As Integer
        Dim sw As StreamWriter

        iLine = FindLine()
        If VaxSIPUserAgentOCX.DialCall(iLine, EditPhoneNo.Text, ComboAudioIn.SelectedIndex - 1, ComboAudioOut.SelectedIndex - 1) = False Then
            ErrorMessages()
            Exit Sub
        End If
        AddToStatusLog("Line-" & Str(iLine + 1) & ": Dialing.")
        ListLines.Items(iLine) = "Line-" & Trim(Str(iLine + 1)) & " : CONNECTING"
        BtnHangUp.Visible = True

        ' callDirection "O" marks the call as outgoing in the call log.
        callDirection = "O"
        callt.Text = "O"
        PhoneNumTxT.Text = EditPhoneNo.Text
        If iLine = 0 Then
            cidLogNum1.Text = EditPhoneNo.Text
        End If
        If iLine = 1 Then
            cidLogNum2.Text = EditPhoneNo.Text
        End If

        ' RedialClick reads the number back from this file.
        sw = New StreamWriter("C:\powerdialer\bin\lastnumbercalled.txt", False)
        sw.WriteLine(EditPhoneNo.Text)
        sw.Close()
    End Sub

    ''' <summary>
    ''' The agent raises OnDisconnectCall only when the far end hangs up, so our own hang-up runs
    ''' that handler itself: the row, hangup.txt, the recording and the screen's reset.
    ''' </summary>
    Private Sub BtnHangUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHangUp.Click
        If VaxSIPUserAgentOCX.Disconnect(ListLines.SelectedIndex) = False Then
            ErrorMessages()
        Else
            VaxSIPUserAgentOCX_OnDisconnectCall(VaxSIPUserAgentOCX, New AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent(ListLines.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' The key is named after its character: BtnDialPad0 to 9, Star for "*" and No for "#".
    ''' </summary>
    Private Sub BtnDialPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad0.Click, BtnDialPad1.Click, BtnDialPad2.Click, BtnDialPad3.Click, BtnDialPad4.Click, BtnDialPad5.Click, BtnDialPad6.Click, BtnDialPad7.Click, BtnDialPad8.Click, BtnDialPad9.Click, BtnDialPadStar.Click, BtnDialPadNo.Click
        Dim sDigit As String
        sDigit = Mid(sender.Name, Len("BtnDialPad") + 1)
        If sDigit = "Star" Then sDigit = "*"
        If sDigit = "No" Then sDigit = "#"
        EditPhoneNo.Text = EditPhoneNo.Text & sDigit
        If VaxSIPUserAgentOCX.IsLineBusy(ListLines.SelectedIndex) Then
            VaxSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, sDigit)
        End If
    End Sub

    Private Sub BtnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLog.Click
        ListStatusLog.Items.Clear()
    End Sub

    ''' <summary>
    ''' OnDisconnectCall clicks this after every call, so a line with nothing recorded is passed
    ''' over without a message.
    ''' </summary>
    Private Sub BtnSaveToWaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveToWaveFile.Click
        VaxSIPUserAgentOCX.SaveRecordingToWaveFile(ListLines.SelectedIndex, EditSaveFileName.Text)
    End Sub

    Private Sub BtnResetRecordingBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetRecordingBuffer.Click
        If VaxSIPUserAgentOCX.ResetRecordingBuffer(ListLines.SelectedIndex) = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub BtnSetPlayFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetPlayFile.Click
        If VaxSIPUserAgentOCX.PlayWaveOpen(ListLines.SelectedIndex, EditPlayFileName.Text) = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub BtnStartPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartPlay.Click
        If VaxSIPUserAgentOCX.PlayWaveStart(ListLines.SelectedIndex, CheckPlayListen.Checked) = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub BtnPlayPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayPause.Click
        If VaxSIPUserAgentOCX.PlayWavePause(ListLines.SelectedIndex) = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub BtnPlayStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayStop.Click
        If VaxSIPUserAgentOCX.PlayWaveStop(ListLines.SelectedIndex) = False Then
            ErrorMessages()
        End If
    End Sub

    ''' <summary>
    ''' Forward and rewind move the play position by 5 seconds.
    ''' </summary>
    Private Sub BtnPlayForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayForward.Click, BtnPlayRewind.Click
        Dim nLine As Integer = ListLines.SelectedIndex
        Dim nStep As Integer = If(sender Is BtnPlayForward, 5, -5)
        If VaxSIPUserAgentOCX.PlayWaveSkipTo(nLine, VaxSIPUserAgentOCX.PlayWavePosition(nLine) + nStep) = False Then
            ErrorMessages()
        End If
    End Sub

    Private Sub CheckSpkMute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSpkMute.CheckedChanged
        VaxSIPUserAgentOCX.MuteSpk(CheckSpkMute.Checked)
    End Sub

    Private Sub CheckMuteMic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuteMic.CheckedChanged
        VaxSIPUserAgentOCX.MuteMic(CheckMuteMic.Checked)
    End Sub

    Private Sub CheckMicBoost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMicBoost.CheckedChanged
        If CheckMicBoost.Checked Then
            VaxSIPUserAgentOCX.EnableMicBoost()
        Else
            VaxSIPUserAgentOCX.DisableMicBoost()
        End If
    End Sub

    Private Sub CheckAGC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAGC.CheckedChanged
        If CheckAGC.Checked Then
            VaxSIPUserAgentOCX.EnableAGC()
        Else
            VaxSIPUserAgentOCX.DisableAGC()
        End If
    End Sub

    Private Sub CheckEchoCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEchoCancel.CheckedChanged
        If CheckEchoCancel.Checked Then
            VaxSIPUserAgentOCX.EnableEchoNoiseCancellation()
        Else
            VaxSIPUserAgentOCX.DisableEchoNoiseCancellation()
        End If
    End Sub

    ''' <summary>
    ''' Do not disturb: the agent refuses incoming calls while it is set.
    ''' </summary>
    Private Sub CheckDisturb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckDisturb.CheckedChanged
        If CheckDisturb.Checked Then
            VaxSIPUserAgentOCX.EnableDonotDisturb()
        Else
            VaxSIPUserAgentOCX.DisableDonotDisturb()
        End If
    End Sub

    ''' <summary>
    ''' The codec ids are those BtnOnline selects: GSM 6.10 0, iLBC 1, G.711 A-law 2, u-law 3, G.729 4.
    ''' </summary>
    Private Sub CheckCodec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckGSM610.CheckedChanged, CheckiLBC.CheckedChanged, CheckG711A.CheckedChanged, CheckG711U.CheckedChanged, CheckG729.CheckedChanged
        Dim nCodec As Integer = Array.IndexOf(New CheckBox() {CheckGSM610, CheckiLBC, CheckG711A, CheckG711U, CheckG729}, sender)
        If sender.Checked Then
            VaxSIPUserAgentOCX.SelectVoiceCodec(nCodec)
        Else
            VaxSIPUserAgentOCX.DeselectVoiceCodec(nCodec)
        End If
    End Sub

    ''' <summary>
    ''' Loads this month's call log into log1txt, which CallLogsFrm lists.
    ''' </summary>
    Private Sub loadLogsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadLogsCmd.Click
        On Error Resume Next
        log1txt.Text = ""
        Dim sr As New StreamReader("C:\powerdialer\logs\" & dateTxT.Text & "calllog.csv")
        log1txt.Text = sr.ReadToEnd()
        sr.Close()
    End Sub

    ''' <summary>
    ''' Fills the phone list's boxes from C:\powerdialer\bin\phonelist.txt, one entry a line.
    ''' </summary>
    Private Sub loadBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadBook.Click
        On Error Resume Next
        Dim nEntry As Integer
        Dim sr As New StreamReader("C:\powerdialer\bin\phonelist.txt")
        For nEntry = 0 To phoneListBoxes.Length - 1
            phoneListBoxes(nEntry).Text = sr.ReadLine()
        Next
        sr.Close()
    End Sub

End Class
