''' <summary>Incoming calls: ringing, answering, rejecting, missed calls and a second line.</summary>
Public Class IncomingTests

    ''' <summary>
    ''' The whole display name is listed as the CLI, while the name label shows only the part after
    ''' "#". The leading "+1" is removed, so "+15551234567" fills the three number boxes and
    ''' caller.txt as 5551234567. The ring plays until the caller cancels, and cancelling empties
    ''' both lists and stops the sound.
    ''' </summary>
    <Fact>
    Sub IncomingCallShowsTheCallerAndRings()
        UI.Run(Sub()
                   Dim f = StartOnline("LMWGroup=Acme")
                   Ring(f, "call-1", "+15551234567", "1#Smith")
                   Assert.Equal({"CLI: 1#Smith"}, f.ListIncomingCall.Items.Cast(Of String))
                   Assert.Equal("Smith", f.CIDNameLab.Text)
                   Assert.Equal({"5551234567", "5551234567", "5551234567"}, {f.EditPhoneNo.Text, f.CIDPhone.Text, f.PhoneNumTxT.Text})
                   Assert.Equal("5551234567", FileText("C:/powerdialer/bin/caller.txt").Trim())
                   Assert.True(f.RejectClick.Visible)
                   Assert.True(f.PopUrlClick.Visible)
                   Assert.Equal("ring.wav", Playing())
                   Agent(f).RemoteCancelCall("call-1")
                   WaitFor(Function() f.ListIncomingCallIds.Items.Count = 0, "the caller giving up")
                   Assert.Empty(f.ListIncomingCall.Items)
                   Assert.Null(Playing())

                   ' With an empty display name, the CLI shows the number instead.
                   Ring(f, "call-2", "5559998888", "")
                   Assert.Equal({"CLI: 5559998888"}, f.ListIncomingCall.Items.Cast(Of String))
                   Assert.Equal({"5559998888", "5559998888", "5559998888", "5559998888"}, {f.EditPhoneNo.Text, f.CIDPhone.Text, f.PhoneNumTxT.Text, f.cidLogNum1.Text})
                   Assert.Equal("5559998888", FileText("C:/powerdialer/bin/caller.txt").Trim())
               End Sub)
    End Sub

    ''' <summary>
    ''' Accept sets CallStateTxT to BUSY during the click, while the line list catches up through
    ''' events. The caller's number and name go to callerId.ini, the ring stops, and recordall=1
    ''' records answered calls as well.
    ''' </summary>
    <Fact>
    Sub AnsweringTakesAFreeLineSavesTheCallerAndRecords()
        UI.Run(Sub()
                   Dim f = StartOnline("recordall=1")
                   Ring(f, "call-1", "+15551234567", "Smith")
                   f.BtnAccept.PerformClick()
                   Assert.Equal("BUSY", f.CallStateTxT.Text)
                   WaitFor(Function() f.ListLines.Items(0) = "Line-1 : BUSY", "the answered call")
                   Assert.Equal("5551234567", Ini("bin\callerId.ini", "CallerId"))
                   Assert.Equal("Smith", Ini("bin\callerId.ini", "callername"))
                   Assert.Empty(f.ListIncomingCall.Items)
                   Assert.Null(Playing())
                   WaitFor(Function() Agent(f).IsRecording(0), "the recording")
               End Sub)
    End Sub

    ''' <summary>
    ''' A rejected call is logged at once as inbound ("I") with length "0" and the caller's name.
    ''' The second reject uses rejectCmd on the selected entry.
    ''' </summary>
    <Fact>
    Sub RejectingLogsTheCallWithNoLength()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Ring(f, "call-1", "5551234567", "Smith")
                   f.RejectClick.PerformClick()
                   Assert.Empty(f.ListIncomingCall.Items)
                   Assert.Null(Playing())
                   Dim row = Assert.Single(Rows(f))
                   Assert.Equal({"5551234567", "0", "Smith", "I"}, {row(1), row(2), row(3), row(6)})

                   Ring(f, "call-2", "5559998888", "Jones")
                   f.ListIncomingCall.SelectedIndex = 0
                   f.rejectCmd.PerformClick()
                   WaitFor(Function() f.ListIncomingCall.Items.Count = 0, "the second call to go")
                   ' Where keeps columns 1, 2, 3 and 6 by their index n.
                   Assert.Equal({"5559998888", "0", "Jones", "I"}, Rows(f)(1).Where(Function(v, n) {1, 2, 3, 6}.Contains(n)))
                   ' RejectCall now returns False for call-2, because that call was already ended.
                   Assert.False(Agent(f).RejectCall("call-2"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Button5 answers the call as well.
    ''' </summary>
    <Fact>
    Sub RemoteHangUpLogsTheAnsweredCall()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Ring(f, "call-1", "5551234567", "Smith")
                   f.Button5.PerformClick()
                   WaitFor(Function() f.cidLine1.Text = "Line-1 : BUSY", "the answered call")
                   Dim status As New List(Of String)
                   ' Every status text is collected through TextChanged, because "Ready..." may be
                   ' overwritten before the wait ends. A hang-up from the far end writes the log
                   ' row and hides Hang Up.
                   AddHandler f.Statustxt.TextChanged, Sub() status.Add(f.Statustxt.Text)
                   Agent(f).RemoteHangUp(0)
                   WaitFor(Function() Logged(f, "Line- 1: Hung up."), "the hang-up")
                   Dim row = Assert.Single(Rows(f))
                   Assert.Equal({"5551234567", "Smith", "I"}, {row(1), row(3), row(6)})
                   Assert.Contains("Ready...", status)
                   Assert.False(f.BtnHangUp.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub ASecondCallOnABusyLineIsMissed()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Connect(f, "5550001111")
                   Ring(f, "call-2", "5551234567", "Smith")
                   Dim row = Assert.Single(Rows(f))
                   Assert.Equal({"5551234567", "0", "Smith", "M", "2"}, {row(1), row(2), row(3), row(6), row(7)})
                   Assert.True(f.missedCallLabel.Visible)
                   Assert.Equal("", f.EditPhoneNo.Text)

                   Click(f.missedCallLabel)
                   WaitFor(Function() IsOpen(Of Cricket.CallLogsFrm)(), "the call logs")
                   Dim logs = Cricket.My.MyProject.Forms.CallLogsFrm
                   Assert.Equal("5551234567", logs.LogList.Items(0).Text)
                   Assert.Equal("M", logs.LogList.Items(0).SubItems(5).Text)
               End Sub)
    End Sub

    <Fact>
    Sub TwoInboundCallsUseBothLines()
        UI.Run(Sub()
                   Dim f = StartOnline("multiline=True")
                   Assert.True(f.multiCallChk.Checked)
                   Ring(f, "call-1", "5551234567", "Smith")
                   f.BtnAccept.PerformClick()
                   WaitFor(Function() f.cidLine1.Text = "Line-1 : BUSY", "the first call")
                   Ring(f, "call-2", "5559998888", "Jones")
                   Assert.Equal("5559998888", f.cidLogNum2.Text)
                   Assert.Equal("I", f.callt1.Text)
                   Assert.Empty(Rows(f))
                   f.ListIncomingCall.SelectedIndex = 0
                   f.BtnAccept.PerformClick()
                   WaitFor(Function() f.ListLines.Items(1) = "Line-2 : HOLD", "the second call on hold")
                   Assert.Equal("5559998888", Agent(f).RemoteNumber(1))
               End Sub)
    End Sub

    <Fact>
    Sub HoldAndThreeWay()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Connect(f, "5551234567")
                   f.BtnHold.PerformClick()
                   Assert.True(Agent(f).IsLineHold(0))
                   WaitFor(Function() f.ListLines.Items(0) = "Line-1 : HOLD", "the held line")
                   f.BtnUnHold.PerformClick()
                   Assert.False(Agent(f).IsLineHold(0))

                   f.BtnHold.PerformClick()
                   f.EditTransferPhoneNo.Text = "5552223333"
                   f.popRecCmd.PerformClick()
                   Assert.False(Agent(f).IsLineHold(0))
                   WaitFor(Function() f.ListLines.Items(0) = "Line-1 : BUSY", "the line back")
               End Sub)
    End Sub

    ''' <summary>
    ''' Forwarding without a number is refused with a box and unchecked. Once a number is set,
    ''' incoming calls are turned away (RemoteIncomingCall returns False) until forwarding is
    ''' switched off.
    ''' </summary>
    <Fact>
    Sub ForwardingNeedsANumberAndSendsCallsOn()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.CheckForwardCall.Checked = True
                   Assert.Contains("Please enter a phone number.", UI.Boxes)
                   Assert.False(f.CheckForwardCall.Checked)
                   Assert.False(Agent(f).IsForwarding())

                   f.EditForwardCallPhoneNo.Text = "5554443333"
                   f.CheckForwardCall.Checked = True
                   Assert.True(Agent(f).IsForwarding())
                   Assert.False(Agent(f).RemoteIncomingCall("call-1", "5551234567", "Smith"))
                   f.CheckForwardCall.Checked = False
                   Assert.True(Agent(f).RemoteIncomingCall("call-2", "5551234567", "Smith"))
               End Sub)
    End Sub

End Class
