' Event handlers for the main dialer form: buttons open helper programs or secondary forms,
' checkboxes save settings through SaveIniData, and several timers drive the call flow. FirstStart
' runs once: it sets default codec boxes, loads the INI if present, stamps the month and day, and
' enables StartUpTimer and, when telCheck is ticked, clickcalltimer. clickcalltimer reads and
' deletes a hand-off file, turning keywords into button clicks and anything else into a
' digits-only number that is dialed when at least ten characters remain. LMtimer hangs up, waits
' the delay chosen in progCombo, then redials the number still in EditPhoneNo. Rejecting an
' incoming call appends one CSV row to a monthly and a daily log named from the month and day
' stamped at start.
Imports AxVAXSIPUSERAGENTOCXLib
Imports System

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub editTranfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editTranfer.Click
        Err.Clear()
        ' With errors resumed, a missing editor or file makes the click do nothing.
        On Error Resume Next
        Process.Start("C:\windows\notepad.exe", " C:\PowerDialer\bin\transfer.txt")
    End Sub
    Private Sub clearNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearNumber.Click
        EditPhoneNo.Text = ""

    End Sub

    Private Sub clearNumber1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearNumber1.Click
        EditPhoneNo.Text = ""

    End Sub
    Private Sub helpCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpCmd.Click

        Me.Width = 270
        helpfrm.Show()
    End Sub
    Private Sub CustomCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomCmd.Click
        recordnamefrm.Show()

    End Sub
    Private Sub ClickCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickCheck.Click
        ' The clipboard is wiped on click and, below, on any mouse movement over ClickCheck or
        ' clearNumber1, so even passing the pointer over them empties it.
        My.Computer.Clipboard.Clear()

    End Sub

    Private Sub ClickCheck_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClickCheck.MouseMove
        My.Computer.Clipboard.Clear()
    End Sub
    Private Sub clearNumber1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles clearNumber1.MouseMove
        My.Computer.Clipboard.Clear()
    End Sub
    Private Sub wavTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wavTimer.Tick
        Err.Clear()
        On Error Resume Next
        Dim nLine As Integer
        nLine = 0

        WavLabel.Text = VaxSIPUserAgentOCX.PlayWavePosition(nLine)

    End Sub
    Private Sub soundCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundCard.Click
        Err.Clear()
        On Error Resume Next
        Me.Width = 270

        ' Opens the Windows Sound control panel applet through rundll32, minimized with focus.
        Call Shell("rundll32.exe shell32.dll,Control_RunDLL mmsys.cpl,,0", AppWinStyle.MinimizedFocus)
    End Sub
    Private Sub progCombo_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles progCombo.SelectedValueChanged
        Err.Clear()
        On Error Resume Next
        ' Saves the delay under [System] progdelay on every change; LMtimer reads the combo text
        ' directly, not this saved value.
        WriteINI("System", "progdelay", progCombo.Text, "c:\powerdialer\bin\clickdialer.ini")

    End Sub
    Private Sub LMtimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMtimer.Tick
        Err.Clear()
        On Error Resume Next
        ' Disabled first so each enabling yields one hang-up and redial; the Sleep below blocks
        ' the UI thread, so no other timer or click runs during the wait.
        LMtimer.Enabled = False
        BtnHangUp.PerformClick()
        Dim delayMs As Integer
        ' Empty or "0" becomes 1, so the wait is at least one second; "3" gives 3 * 1000 = 3000
        ' ms, while text Val cannot read, such as "abc", gives 0 and no wait.
        If progCombo.Text = "" Then progCombo.Text = 1
        If progCombo.Text = "0" Then progCombo.Text = 1
        delayMs = Val(progCombo.Text) * 1000
        Threading.Thread.Sleep(delayMs)
        ' Redials only when EditPhoneNo still holds ten or more characters.
        If Len(EditPhoneNo.Text) >= 10 Then BtnDial.PerformClick()
        If Len(EditPhoneNo.Text) >= 10 Then
            My.Computer.Clipboard.Clear()
        End If


    End Sub

    Private Sub cidMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cidMulti.Click
        cidForm.Show()
    End Sub
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        Dim seconds As String
        Dim currentTime = DateTime.Now
        seconds = currentTime.ToString("ss")

        Select Case CheckBox1.CheckState
            Case CheckState.Checked
                ' Checked gives "57" plus the current two-digit second, so at second 07 the label
                ' reads "5707"; unchecked restores "5560". Either value is then saved.
                portLabel.Text = "57" & seconds

            Case CheckState.Unchecked
                portLabel.Text = "5560"

        End Select

        SaveIniData()
    End Sub


    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        Select Case CheckBox2.CheckState
            Case CheckState.Checked
                ' Button7, which copies the first line of caller.txt to the clipboard, is shown
                ' only while this box is ticked.
                Button7.Visible = True
            Case CheckState.Unchecked
                Button7.Visible = False
        End Select
        SaveIniData()

    End Sub
    Private Sub clearstat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearstat.Tick

        ' Emptying the text raises statlb_TextChanged, which shows the label and re-enables this
        ' timer; the next line hides it, and the following tick finds the text already empty, so
        ' no change event fires and the timer stays off.
        clearstat.Enabled = False
        statlb.Text = ""
        statlb.Visible = False
    End Sub

    Private Sub statlb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles statlb.TextChanged
        ' Assigning Text here re-enters this handler when the value changes; the nested call sees
        ' text that Trim leaves unchanged, so the nesting stops after one level.
        statlb.Text = Trim(statlb.Text)
        ' Maps this registration response to "Disconnected" so it takes the hang-up branch below.
        If statlb.Text = "Line- 1: Response: Forbidden" Then statlb.Text = "Disconnected"

        If statlb.Text = "Disconnected" Then
            BtnHangUp.PerformClick()
        End If
        statlb.Visible = True
        ' Each new status restarts the one-shot clearstat timer that later hides it.
        clearstat.Enabled = True
        If BadRegLabel.Visible = True Then Statustxt.Visible = False

    End Sub
    ''' <summary>
    ''' Polls the click-to-call hand-off file. If the file is missing, the open fails and request stays
    ''' Nothing, which compares equal to "" below, so the tick ends without action.
    ''' </summary>
    Private Sub clickcalltimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clickcalltimer.Tick
        Err.Clear()
        On Error Resume Next
        Dim j As Integer
        Dim request As String
        Dim ch As String
        Dim charCode As Integer
        Dim requestLength As Integer
        Dim digits As String


        Dim reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("C:\powerdialer\clicktocall\callnumber.txt")
        request = reader.ReadLine()
        reader.Close()
        ' The file is deleted after reading so each request is handled once; only its first line
        ' is used.
        Kill("C:\powerdialer\clicktocall\callnumber.txt")
        If request = "" Then Exit Sub
        ' Keywords must match the whole line exactly; each one clicks its button and ends the tick
        ' without dialing.
        If request = "#HANGUP" Then
            BtnHangUp.PerformClick()
            Exit Sub
        End If
        If request = "#PAM1" Then
            Pam1Click.PerformClick()
            Exit Sub
        End If
        If request = "#PAM2" Then
            Pam2Click.PerformClick()
            Exit Sub
        End If
        If request = "#PAM3" Then
            Pam3Click.PerformClick()
            Exit Sub
        End If
        If request = "#PAM4" Then
            Pam4Click.PerformClick()
            Exit Sub
        End If
        If request = "#PAM5" Then
            Pam5Click.PerformClick()
            Exit Sub
        End If


        ' Length limit defaults to 15 and counts punctuation: "+1 (555) 123-4567" is 17
        ' characters, so it is dropped before any filtering.
        If byteTxT.Text = "" Then byteTxT.Text = 15
        If Len(request) > Val(byteTxT.Text) Then Exit Sub


        requestLength = Len(request)
        ch = ""
        digits = ""
        ' Keeps only characters with codes 48 to 57 ('0' to '9'): "555-123-4567" becomes
        ' "5551234567".
        For j = 1 To requestLength
            ch = Mid(request, j, 1)
            charCode = Asc(ch)
            If charCode < 48 Or charCode > 57 Then ch = ""
            digits = digits + ch
        Next j


        ' A leading 1 is dropped and the rest cut to ten digits, so "15551234567" becomes
        ' "5551234567"; numbers not starting with 1 keep their full length.
        If Mid(digits, 1, 1) = "1" Then digits = Mid(digits, 2, 10)
        EditPhoneNo.Text = digits
        PhoneNumTxT.Text = digits

        ' Dials only when at least ten characters remain after filtering.
        If Len(EditPhoneNo.Text) >= 10 Then BtnDial.PerformClick()
        If Len(EditPhoneNo.Text) >= 10 Then
            request = ""
        End If
    End Sub

    Private Sub telCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telCheck.Click
        SaveIniData()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Err.Clear()
        On Error Resume Next
        Process.Start("C:\PowerDialer\apps\notify.exe")
        Me.Width = 270

    End Sub

    Private Sub CheckBoxDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDC.Click
        SaveIniData()

    End Sub


    Private Sub ClockTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockTimer.Tick
        ' Full day and month names with a 12-hour clock and AM/PM, refreshed on each tick.
        ClockLabel.Text = Format(Now, "dddd MMMM dd yyyy hh:mm tt")

    End Sub

    Private Sub callName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles callName.TextChanged
        ' callerName is what rejectCmd writes into the log row, replaced by "NA" when empty.
        callerName = callName.Text
    End Sub

    Private Sub FirstStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstStart.Tick
        ' Disabled first so this start-up work runs only once.
        FirstStart.Enabled = False
        Err.Clear()
        On Error Resume Next
        Me.Width = 270
        clearNumber1.SendToBack()
        clearNumber.SendToBack()


        ' Codec and echo defaults are set before LoadIniData runs.
        CheckEchoCancel.Checked = True

        CheckGSM610.Checked = True

        CheckiLBC.Checked = True

        CheckG711A.Checked = True


        CheckG711U.Checked = True

        CheckG729.Checked = True

        LabelChatTyping.Text = ""
        If CheckIni("c:\powerdialer\bin\clickdialer.ini") = True Then LoadIniData()


        ' Month and day are stamped once here; rejectCmd builds log names from them, so month "07"
        ' and day "15" give 07calllog.csv and 0715calllog.csv for as long as the program runs.
        Dim currentTime = DateTime.Now
        dateTxT.Text = currentTime.ToString("MM")
        dayTxT.Text = currentTime.ToString("dd")
        websiteCmd.Visible = False


        ''''''''''''''''''''FORCED ID
        If Mid(cusNumber.Text, 1, 2) = "CZ" Then cusNumber.Enabled = True

        ' A "CZ" prefix sets the auth password to the customer number followed by ExtPwTxT without
        ' leading spaces; "CA" uses the customer number alone; any other prefix leaves it
        ' unchanged.
        If Mid(cusNumber.Text, 1, 2) = "CZ" Then EditAccountAuthPassword.Text = cusNumber.Text & LTrim(ExtPwTxT.Text)

        If Mid(cusNumber.Text, 1, 2) = "CA" Then EditAccountAuthPassword.Text = cusNumber.Text

        StartUpTimer.Enabled = True
        ' Polling starts only if telCheck is ticked after the INI load above.
        If telCheck.Checked = True Then clickcalltimer.Enabled = True

        ' A third character "6" ticks CheckBoxDC; anything else, including a number shorter than
        ' three characters, clears it. Setting Checked does not raise Click, so nothing is saved
        ' here.
        If Mid(cusNumber.Text, 3, 1) = "6" Then CheckBoxDC.Checked = True
        If Mid(cusNumber.Text, 3, 1) <> "6" Then CheckBoxDC.Checked = False


    End Sub

    Private Sub ExtPwTxT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtPwTxT.MouseHover
        ' Static keeps one ToolTip for the form instead of creating one per hover.
        Static MyToolTip As New ToolTip
        MyToolTip.SetToolTip(Me.ExtPwTxT, "Use the extended customer number if advised to do so.")

    End Sub

    Private Sub CallerIDChange_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallerIDChange.Tick
        ' One-shot: clicks BtnOnline twice with a 500 ms pause that blocks the UI thread, then
        ' disposes cidForm.
        CallerIDChange.Enabled = False

        BtnOnline.PerformClick()
        Threading.Thread.Sleep(500)
        BtnOnline.PerformClick()
        cidForm.Dispose()
    End Sub

    Private Sub rejectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rejectCmd.Click
        ' ListIncomingCall and ListIncomingCallIds are parallel lists, so the same index picks the
        ' call id.
        Dim selIndex As Integer = Me.ListIncomingCall.SelectedIndex

        If selIndex = -1 Then
            Exit Sub
        Else
            Dim CallId As String = Me.ListIncomingCallIds.Items(selIndex)

            Dim result As Boolean = VaxSIPUserAgentOCX.RejectCall(CallId)

            Dim logTime, logDate, callFileName As String
            Dim logRow As String
            Dim logNumber As String
            If Not (result) Then
                ' A failed reject shows the error and writes no log row.
                ErrorMessages()
            Else
                StopTone()

                logNumber = "NO CID"

                ' Only the first two entries have stored numbers; any other selection logs "NO
                ' CID". Read before RemoveCallIdFromList changes the list.
                If ListIncomingCall.SelectedIndex = 0 Then
                    logNumber = cidLogNum1.Text
                End If
                If ListIncomingCall.SelectedIndex = 1 Then
                    logNumber = cidLogNum2.Text
                End If

                RemoveCallIdFromList(CallId)

                ' After removal the first remaining call is selected so the list keeps a
                ' selection.
                If Me.ListIncomingCall.SelectedIndex = -1 And Me.ListIncomingCall.Items.Count > 0 Then
                    Me.ListIncomingCall.SelectedIndex = 0
                End If
                Statustxt.Text = ""
                RejectClick.Visible = False
                PopUrlClick.Visible = False
                EditPhoneNo.Text = ""
                Dim currentTime = DateTime.Now
                logTime = currentTime.ToString("hh:mm tt")
                logDate = currentTime.ToString("MM/dd/yy")
                Dim callLength As String = "0"
                If cidLine1.Text = "Line-1 : FREE" And cidLine2.Text = "Line-2 : FREE" Then callLength = calllenLab.Text
                If cidLine1.Text = "Line-1 : BUSY" And cidLine2.Text = "Line-2 : FREE" Then callLength = calllenLab1.Text

                callDirection = "I"
                callt1.Text = "M"
                If callerName = "" Then callerName = "NA"
                callLogMode = "1"

                ' CSV field order: milTxT, caller number, call length, name, MM/dd/yy date, hh:mm
                ' tt time, direction "I", and "1". The fields are joined by commas without
                ' quoting.
                logRow = milTxT.Text & "," & logNumber & "," & callLength & "," & Trim(callerName) & "," & logDate & "," & logTime & "," & callDirection & "," & callLogMode

                ' The same row is appended to the monthly file, then the daily file; appending
                ' creates either file if missing.
                callFileName = ("C:\powerdialer\logs\" & dateTxT.Text & "calllog.csv")
                Dim objWriter As New System.IO.StreamWriter(callFileName, True) ' True to append to file
                objWriter.WriteLine(logRow)
                objWriter.Close()
                callFileName = ("C:\powerdialer\logs\" & dateTxT.Text & dayTxT.Text & "calllog.csv")
                Dim objWriterd As New System.IO.StreamWriter(callFileName, True) ' True to append to file
                objWriterd.WriteLine(logRow)
                objWriterd.Close()
                callt1.Text = ""
                CallStateTxT.Text = ""
                CIDNameLab.Text = ""
                callName.Text = ""
            End If
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Err.Clear()
        On Error Resume Next
        My.Computer.Clipboard.Clear()
        ' The clipboard is cleared first, so if the file cannot be read the clipboard ends empty.
        Dim reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader("c:\powerdialer\bin\caller.txt")
        Dim line As String
        line = reader.ReadLine()
        My.Computer.Clipboard.SetText(line)
        reader.Close()
    End Sub

    Private Sub AWSCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AWSCheckBox.Click

        SaveIniData()
    End Sub

    Private Sub TextCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextCmd.Click
        Err.Clear()
        On Error Resume Next
        Dim value, ini As String
        value = EditPhoneNo.Text
        ini = "C:\Powerdialer\bin\textLead.txt"
        On Error Resume Next
        ' The number is written as [System] CELL in textLead.txt before smstext.exe is launched.
        WriteINI("System", "CELL", value, ini)
        Process.Start("C:\PowerDialer\apps\smstext.exe")


    End Sub

End Class


Partial Module Module2
    ''' <summary>
    ''' The twelve contactsFrm text boxes in order, so index 0 is TextBox1 and index 11 is
    ''' TextBox12; they are fetched when the module is first used.
    ''' </summary>
    Public phoneListBoxes() As TextBox = {contactsFrm.TextBox1, contactsFrm.TextBox2, contactsFrm.TextBox3, contactsFrm.TextBox4, contactsFrm.TextBox5, contactsFrm.TextBox6, contactsFrm.TextBox7, contactsFrm.TextBox8, contactsFrm.TextBox9, contactsFrm.TextBox10, contactsFrm.TextBox11, contactsFrm.TextBox12}
End Module
