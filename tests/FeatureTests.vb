''' <summary>Conference, per-line audio, chat and closing the dialer.</summary>
Public Class FeatureTests

    ''' <summary>
    ''' Asking for a conference with one call shows a box and unchecks the box again. A modal box
    ''' runs its own message loop, so the harness timer answers it inside that loop before Checked
    ''' returns, and no WaitFor is needed. After a second dial the conference starts. Per these
    ''' assertions, the second argument of IsConfAllowed picks listen (False) or speak (True), and
    ''' each box clears only its own side.
    ''' </summary>
    <Fact>
    Sub ConferenceNeedsTwoCallsAndSetsWhoListensAndSpeaks()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Connect(f, "5551234567")
                   f.CheckStartConf.Checked = True
                   Assert.Contains("Dial/receive more than one calls and then click start conference check box.", UI.Boxes)
                   Assert.False(f.CheckStartConf.Checked)

                   f.EditPhoneNo.Text = "5552223333"
                   f.BtnDial.PerformClick()
                   f.CheckStartConf.Checked = True
                   Assert.True(f.CheckStartConf.Checked)
                   f.CheckAllowListenConf.Checked = False
                   Assert.False(Agent(f).IsConfAllowed(0, False))
                   Assert.True(Agent(f).IsConfAllowed(0, True))
                   f.CheckAllowSpeakConf.Checked = False
                   Assert.False(Agent(f).IsConfAllowed(0, True))
               End Sub)
    End Sub

    <Fact>
    Sub LineMuteInbandDtmfVolumesAndLevels()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.CheckMuteLineSPK.Checked = True
                   f.CheckMuteLineMIC.Checked = True
                   Assert.True(Agent(f).IsLineMuted(0, False) AndAlso Agent(f).IsLineMuted(0, True))
                   Assert.False(Agent(f).IsLineMuted(1, False))
                   f.CheckForceInbandDTMF.Checked = True
                   Assert.True(Agent(f).IsForceInbandDTMF(0) AndAlso Agent(f).IsForceInbandDTMF(1))

                   Connect(f, "5551234567")
                   Assert.Equal(5, f.SliderSpkVol.Value)
                   ' Setting Value raises no Scroll event, so OnScroll is raised through
                   ' reflection as a drag would. The default is 5, and 8 and 2 map to 200 and 50,
                   ' which is 25 per step.
                   f.SliderSpkVol.Value = 8
                   Raise(f.SliderSpkVol, "OnScroll", EventArgs.Empty)
                   f.SliderMicVol.Value = 2
                   Raise(f.SliderMicVol, "OnScroll", EventArgs.Empty)
                   Assert.Equal({200, 50}, {Agent(f).GetSpkVolume(), Agent(f).GetMicVolume()})
                   ' The level timer runs once a call is up.
                   Assert.True(f.ProgressTimer.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Adding and removing contacts follows the list order. A message with no user name sends
    ''' nothing and logs nothing. A sent message is listed as "Me: " followed by the text, and the
    ''' box is cleared. Received HTML tags are dropped, but a bare "&gt;" is kept. Typing sets and
    ''' clears a label, and status 2 shows as [Away].
    ''' </summary>
    <Fact>
    Sub ChatWithAContact()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.EditChatContact.Text = "bob"
                   f.BtnAddChatContact.PerformClick()
                   f.EditChatContact.Text = "ann"
                   f.BtnAddChatContact.PerformClick()
                   Assert.Equal({"bob", "ann"}, f.ListChatContact.Items.Cast(Of String))
                   f.ListChatContact.SelectedIndex = 1
                   f.BtnRemoveChatContact.PerformClick()
                   Assert.Equal({"bob"}, f.ListChatContact.Items.Cast(Of String))
                   f.ComboMyChatStatus.SelectedIndex = 2
                   Assert.Equal(2, Agent(f).MyChatStatus)

                   f.EditSendChatMsg.Text = "hello"
                   f.BtnSendChatMsg.PerformClick()
                   Assert.Empty(f.ListChatMsg.Items)
                   f.EditSendChatUserName.Text = "bob"
                   f.BtnSendChatMsg.PerformClick()
                   Assert.Equal({"Me: hello"}, f.ListChatMsg.Items.Cast(Of String))
                   Assert.Equal("", f.EditSendChatMsg.Text)
                   WaitFor(Function() Logged(f, "Send Message Success."), "the sent message")

                   Agent(f).RemoteChatMessage("bob", "<b>hi</b>")
                   WaitFor(Function() f.ListChatMsg.Items.Contains("bob: hi"), "the received message")
                   Agent(f).RemoteChatMessage("bob", "5 > 3")
                   WaitFor(Function() f.ListChatMsg.Items.Contains("bob: 5 > 3"), "the message with a >")
                   Agent(f).RemoteChatTyping("bob", True)
                   WaitFor(Function() f.LabelChatTyping.Text = "bob is typing message", "the typing")
                   Agent(f).RemoteChatTyping("bob", False)
                   WaitFor(Function() f.LabelChatTyping.Text = "", "the typing to stop")
                   Agent(f).RemoteChatStatus("bob", 2)
                   WaitFor(Function() f.ListChatContact.Items(0) = "bob [Away]", "the status")
               End Sub)
    End Sub

    ''' <summary>
    ''' While running, smsrun.ini holds open=1. Closing deletes that file and saves LMUser to
    ''' clickdialer.ini. IsDisposed is waited for because Close finishes through pumped messages.
    ''' </summary>
    <Fact>
    Sub ClosingSavesTheSettingsAndRemovesTheRunMark()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Assert.Equal("1", Ini("bin\smsrun.ini", "open"))
                   f.LMUser.Text = "agent7"
                   f.Close()
                   WaitFor(Function() f.IsDisposed, "the dialer to close")
                   Assert.False(File.Exists("C:/powerdialer/bin/smsrun.ini"))
                   Assert.Equal("agent7", Ini("bin\clickdialer.ini", "LMUser"))
               End Sub)
    End Sub

End Class
