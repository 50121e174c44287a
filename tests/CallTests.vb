Imports System.Text.RegularExpressions

''' <summary>Dialing, hanging up and what runs during a call.</summary>
Public Class CallTests

    <Fact>
    Sub DialConnectsAndHangingUpLogsTheCall()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.EditPhoneNo.Text = "5551234567"
                   f.BtnDial.PerformClick()
                   ' These checks come straight after the click with no wait, so the dial handler
                   ' must set the line text, the log entry, the Hang Up button and
                   ' lastnumbercalled.txt before returning. BUSY arrives later through agent
                   ' events, which is why it needs WaitFor.
                   Assert.Equal("Line-1 : CONNECTING", f.ListLines.Items(0))
                   Assert.True(Logged(f, "Line- 1: Dialing."))
                   Assert.True(f.BtnHangUp.Visible)
                   ' FileText gives "" for a missing file, so a file that was never written fails
                   ' this comparison instead of throwing. Trim drops the line ending.
                   Assert.Equal("5551234567", FileText("C:/powerdialer/bin/lastnumbercalled.txt").Trim())
                   WaitFor(Function() f.ListLines.Items(0) = "Line-1 : BUSY", "the connection")
                   ' Val reads the leading number of the timer label, so a value of at least 1
                   ' means the call timer has ticked at least once while connected.
                   WaitFor(Function() Val(f.calllenLab.Text) >= 1, "the call timer")
                   Assert.StartsWith("Call in progress - ", f.Statustxt.Text)

                   f.BtnHangUp.PerformClick()
                   WaitFor(Function() Logged(f, "Line- 1: Hung up."), "the hang-up")
                   Dim row = Assert.Single(Rows(f))
                   Assert.Equal({"5551234567", "NA", "O", "1"}, {row(1), row(3), row(6), row(7)})
                   Assert.Equal(8, row.Length)
                   ' Ini reads key command from section System of
                   ' C:\powerdialer\clicktocall\hangup.txt.
                   Assert.Equal("hangup", Ini("clicktocall\hangup.txt", "command"))
                   ' The 300 ms pump followed by a second single-row check shows that events
                   ' arriving late after the hang-up add no extra row.
                   UI.Pump(300)
                   Assert.Single(Rows(f))
                   Connect(f, "5553334444")
                   ' The hang-up here has no wait before Rows is read, so the log row must be
                   ' written during the click itself.
                   f.BtnHangUp.PerformClick()
                   Assert.Equal("5553334444", Rows(f).Last()(1))
                   WaitFor(Function() f.ListLines.Items(0) = "Line-1 : FREE", "the free line")
               End Sub)
    End Sub

    ''' <summary>
    ''' Redial reads lastnumbercalled.txt and dials only its digits: "(555) 765-4321" plus a line
    ''' feed becomes "5557654321". Redial is disabled while that call is up and comes back later,
    ''' which is why its re-enabling needs WaitFor.
    ''' </summary>
    <Fact>
    Sub RedialAndVoiceMailDialTheirNumbers()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   File.WriteAllText("C:/powerdialer/bin/lastnumbercalled.txt", "(555) 765-4321" & vbLf)
                   f.RedialClick.PerformClick()
                   Assert.Equal("5557654321", Agent(f).RemoteNumber(0))
                   Assert.False(f.RedialClick.Enabled)
                   f.BtnHangUp.PerformClick()
                   WaitFor(Function() f.RedialClick.Enabled, "Redial again")

                   f.GetVoiceMail.PerformClick()
                   Assert.Equal("*97", Agent(f).RemoteNumber(0))
                   Assert.Equal("Line-1 : CONNECTING", f.ListLines.Items(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' Refusals appear as message boxes, which the harness timer closes every 100 ms while
    ''' recording their text in UI.Boxes. That is why the first refusal is waited for.
    ''' </summary>
    <Fact>
    Sub DialingRefusesAnEmptyNumberAndBusyLines()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.EditPhoneNo.Text = ""
                   f.BtnDial.PerformClick()
                   WaitFor(Function() UI.Boxes.Contains("No number to dial."), "the refusal")
                   Connect(f, "5551234567")
                   f.EditPhoneNo.Text = "5552223333"
                   f.BtnDial.PerformClick()
                   WaitFor(Function() f.ListLines.Items(1) = "Line-2 : HOLD", "the second line on hold")
                   f.EditPhoneNo.Text = "5554445555"
                   UI.Boxes.Clear()
                   f.BtnDial.PerformClick()
                   WaitFor(Function() UI.Boxes.Count = 1, "the refusal")
                   Assert.Equal("5552223333", Agent(f).RemoteNumber(1))
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicking telCheck saves usetel=1. After Restart on the same files, clickcalltimer is
    ''' enabled, so the setting is read at start-up. The timer then reads callnumber.txt: a
    ''' formatted ten-digit number is dialed as digits and the file is deleted, #HANGUP ends the
    ''' call, and a seven-digit number only fills the dial box.
    ''' </summary>
    <Fact>
    Sub ClickToCallDialsHangsUpAndShowsShortNumbers()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Click(f.telCheck)
                   Assert.Equal("1", Ini("bin\clickdialer.ini", "usetel"))
                   f = Restart()
                   Assert.True(f.clickcalltimer.Enabled)
                   WaitFor(Function() Agent(f).IsLineOpen(0) AndAlso f.ListLines.SelectedIndex = 0, "the lines")

                   File.WriteAllText("C:/powerdialer/clicktocall/callnumber.txt", "(555) 123-4567" & vbLf)
                   WaitFor(Function() Agent(f).IsLineBusy(0), "the call")
                   Assert.Equal("5551234567", Agent(f).RemoteNumber(0))
                   Assert.False(File.Exists("C:/powerdialer/clicktocall/callnumber.txt"))

                   File.WriteAllText("C:/powerdialer/clicktocall/callnumber.txt", "#HANGUP" & vbLf)
                   WaitFor(Function() Not Agent(f).IsLineBusy(0), "the hang-up")

                   File.WriteAllText("C:/powerdialer/clicktocall/callnumber.txt", "555-1234" & vbLf)
                   WaitFor(Function() f.EditPhoneNo.Text = "5551234", "the short number")
                   ' The 300 ms pump gives the timer time to act, so the later check shows that
                   ' the short number fills the dial box but is never dialed.
                   UI.Pump(300)
                   Assert.False(Agent(f).IsLineBusy(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' With ClickCheck on, the clipboard is watched. Text that has words around a number is neither
    ''' dialed nor cleared even after 1200 ms. A bare formatted number is dialed as ten digits, and
    ''' the clipboard is then emptied.
    ''' </summary>
    <Fact>
    Sub CopiedNumbersAreDialedAndLongTextIsLeft()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.ClickCheck.Checked = True
                   Clipboard.SetText("call (555) 123-4567 now")
                   UI.Pump(1200)
                   Assert.False(Agent(f).IsLineBusy(0))
                   Assert.Equal("call (555) 123-4567 now", Clipboard.GetText())

                   Clipboard.SetText("(555) 123-4567")
                   WaitFor(Function() Agent(f).IsLineBusy(0), "the call")
                   Assert.Equal("5551234567", Agent(f).RemoteNumber(0))
                   Assert.Equal("", Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Sub TrialCustomersCountCallsAndEndPast200()
        UI.Run(Sub()
                   ' The account's "AB1234" prefix, found in both cusNumber and Password, is
                   ' swapped for "LA1234", which makes the dialer treat it as a trial.
                   Dim f = StartWith(Account.Replace("AB1234", "LA1234"))
                   File.WriteAllText("C:/powerdialer/bin/counter.dat", "[System]" & vbLf & "number=5" & vbLf)
                   Connect(f, "5551234567")
                   ' Connecting raises the counter from 5 to 6, so it counts at dial time.
                   Assert.Equal("6", Ini("bin\counter.dat", "number"))
                   f.BtnHangUp.PerformClick()
                   WaitFor(Function() f.cidLine1.Text = "Line-1 : FREE", "the free line")

                   ' At 201 the dial shows "Your Trial Has ended" and places no call. The counter
                   ' stays at 201, so a refused dial is not counted.
                   File.WriteAllText("C:/powerdialer/bin/counter.dat", "[System]" & vbLf & "number=201" & vbLf)
                   f.EditPhoneNo.Text = "5551234567"
                   f.BtnDial.PerformClick()
                   WaitFor(Function() UI.Boxes.Contains("Your Trial Has ended"), "the end of the trial")
                   Assert.False(Agent(f).IsLineBusy(0))
                   Assert.Equal("201", Ini("bin\counter.dat", "number"))
               End Sub)
    End Sub

    ''' <summary>
    ''' For the normal "AB1234" account, a counter.dat written before the call is gone once the call
    ''' is up.
    ''' </summary>
    <Fact>
    Sub OtherCustomersKeepNoCounter()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   File.WriteAllText("C:/powerdialer/bin/counter.dat", "[System]" & vbLf & "number=5" & vbLf)
                   Connect(f, "5551234567")
                   Assert.False(File.Exists("C:/powerdialer/bin/counter.dat"))
               End Sub)
    End Sub

    <Fact>
    Sub RecordAllCallsSavesEachCallAsAWaveFileThatCanBeRenamed()
        UI.Run(Sub()
                   ' The extra settings line recordall=1 is read at start-up, so the Record All
                   ' box starts checked and a dialed call begins recording without any click.
                   Dim f = StartOnline("recordall=1")
                   Assert.True(f.RecordAllCalls.Checked)
                   f.EditPhoneNo.Text = "5551234567"
                   f.BtnDial.PerformClick()
                   WaitFor(Function() Agent(f).IsRecording(0), "the recording")
                   Assert.Equal("Stop Recording Call", f.CheckStartRecording.Text)
                   ' About one second of recording is kept before the hang-up, and the range check
                   ' on the size relies on that length.
                   UI.Pump(1000)
                   f.BtnHangUp.PerformClick()
                   WaitFor(Function() Directory.GetFiles("C:/powerdialer/messages").Length = 1, "the wave file")
                   Dim wave = Directory.GetFiles("C:/powerdialer/messages")(0)
                   ' The file name is the dialed number, an underscore, then digit groups of 4, 4
                   ' and 2, and .wav.
                   Assert.Matches("^5551234567_\d{4} \d{4} \d{2}\.wav$", Path.GetFileName(wave))
                   Dim bytes = File.ReadAllBytes(wave)
                   Assert.Equal("RIFF", System.Text.Encoding.ASCII.GetString(bytes, 0, 4))
                   ' In the canonical 44-byte WAV header, offset 40 holds the size of the data
                   ' chunk. Here it must fall between 16000 and three times that, which gives room
                   ' for the one-second pump plus timing slack.
                   Assert.InRange(BitConverter.ToInt32(bytes, 40), 16000, 16000 * 3)

                   WaitFor(Function() Not f.CheckStartRecording.Checked, "the recording box unchecked")
                   ' CustomCmd opens recordnamefrm. OK renames the single recording to the typed
                   ' name plus .wav, leaving exactly one file in messages.
                   f.CustomCmd.PerformClick()
                   Dim namer = Cricket.My.MyProject.Forms.recordnamefrm
                   namer.nameTxT.Text = "Smith second"
                   namer.OkCmd.PerformClick()
                   Assert.Equal({"Smith second.wav"}, Directory.GetFiles("C:/powerdialer/messages").Select(Function(p) Path.GetFileName(p)))
               End Sub)
    End Sub

    <Fact>
    Sub DialPadTypesAndSendsDigitsInACall()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.EditPhoneNo.Text = ""
                   f.BtnDialPad5.PerformClick()
                   f.BtnDialPadStar.PerformClick()
                   f.BtnDialPadNo.PerformClick()
                   Assert.Equal("5*#", f.EditPhoneNo.Text)
                   Assert.Equal("", Agent(f).RemoteDigits(0))

                   Connect(f, "5551234567")
                   f.BtnDialPad1.PerformClick()
                   f.BtnDialPad0.PerformClick()
                   Assert.Equal("10", Agent(f).RemoteDigits(0))

                   Agent(f).RemoteDigit(0, "7")
                   WaitFor(Function() Logged(f, "Line- 1: Key-pressed: 7"), "the far end's key")
                   f.BtnClearLog.PerformClick()
                   Assert.Empty(f.ListStatusLog.Items)
               End Sub)
    End Sub

    ''' <summary>
    ''' The test writes a minimal PCM WAV: RIFF size 36 + 80000, a 16-byte fmt chunk (format 1, 1
    ''' channel, 8000 Hz, 16000 bytes/s, block align 2, 16 bits) and 80000 zero bytes. That is 80000
    ''' / 16000 = 5 seconds of silence.
    ''' </summary>
    <Fact>
    Sub PlaysAPamMessageIntoTheCall()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Using w As New BinaryWriter(File.Create("C:/powerdialer/pammessages/hello.wav"))
                       w.Write(System.Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 80000)
                       w.Write(System.Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16)
                       w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000) : w.Write(CShort(2)) : w.Write(CShort(16))
                       w.Write(System.Text.Encoding.ASCII.GetBytes("data")) : w.Write(80000)
                       w.Write(New Byte(79999) {})
                   End Using
                   ' messagePush lists the file names in pammessages. Clicking an entry sets the
                   ' full path in lower case.
                   f.messagePush.PerformClick()
                   Assert.Equal({"hello.wav"}, f.ListBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   f.ListBox1.SelectedIndex = 0
                   Click(f.ListBox1)
                   Assert.Equal("c:\powerdialer\pammessages\hello.wav", f.EditPlayFileName.Text)

                   Connect(f, "5551234567")
                   f.BtnSetPlayFile.PerformClick()
                   f.BtnStartPlay.PerformClick()
                   WaitFor(Function() f.cidLine1.Text = "Line-1 : PLAYING", "the playing line")
                   WaitFor(Function() Val(f.WavLabel.Text) >= 1, "the position")
                   ' Pause stops playback, Rewind sets the position to 0, one Forward sets it to 5
                   ' and Stop resets it to 0. All of these are checked on the agent immediately
                   ' after each click.
                   f.BtnPlayPause.PerformClick()
                   Assert.False(Agent(f).IsWaveFilePlaying(0))
                   f.BtnPlayRewind.PerformClick()
                   Assert.Equal(0, Agent(f).PlayWavePosition(0))
                   f.BtnPlayForward.PerformClick()
                   Assert.Equal(5, Agent(f).PlayWavePosition(0))
                   f.BtnPlayStop.PerformClick()
                   Assert.Equal(0, Agent(f).PlayWavePosition(0))

                   ' The forward step of 5 equals the file's 5 seconds, and playing from that
                   ' point reaches the end, which is logged as "Play wave done." within WaitFor's
                   ' 6 s.
                   f.BtnPlayForward.PerformClick()
                   f.BtnStartPlay.PerformClick()
                   WaitFor(Function() Logged(f, "Line- 1: Play wave done."), "the end of the message")
                   Assert.False(Agent(f).IsWaveFilePlaying(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' Each audio check box is read back from the agent immediately, so its handler applies the
    ''' change synchronously. Echo cancellation and codec 4 are on by default. Per these assertions,
    ''' unchecking G729 and GSM610 clears codecs 4 and 0 while 1, 2 and 3 stay selected. While Do
    ''' Not Disturb is on, RemoteIncomingCall returns False.
    ''' </summary>
    <Fact>
    Sub AudioSwitchesReachTheAgent()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Dim a = Agent(f)
                   f.CheckSpkMute.Checked = True
                   f.CheckMuteMic.Checked = True
                   f.CheckMicBoost.Checked = True
                   f.CheckAGC.Checked = True
                   Assert.True(a.IsSpkMuted() AndAlso a.IsMicMuted() AndAlso a.IsMicBoostEnable() AndAlso a.IsAGCEnable())
                   Assert.True(a.IsEchoNoiseCancellationEnable())
                   f.CheckEchoCancel.Checked = False
                   f.CheckMicBoost.Checked = False
                   Assert.False(a.IsEchoNoiseCancellationEnable() OrElse a.IsMicBoostEnable())

                   Assert.True(a.IsVoiceCodecSelected(4))
                   f.CheckG729.Checked = False
                   f.CheckGSM610.Checked = False
                   Assert.False(a.IsVoiceCodecSelected(4) OrElse a.IsVoiceCodecSelected(0))
                   Assert.True(a.IsVoiceCodecSelected(1) AndAlso a.IsVoiceCodecSelected(2) AndAlso a.IsVoiceCodecSelected(3))

                   f.CheckDisturb.Checked = True
                   Assert.False(a.RemoteIncomingCall("call-1", "5551234567", "Bob"))
                   f.CheckDisturb.Checked = False
                   Assert.True(a.RemoteIncomingCall("call-2", "5551234567", "Bob"))
               End Sub)
    End Sub

End Class
