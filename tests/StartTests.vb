''' <summary>Starting the dialer, its settings file and going on and off line.</summary>
Public Class StartTests

    <Fact>
    Sub StartsNarrowWithTheClockTickingAndGoesOnline()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' The dialer opens 270 wide when the settings panel is hidden; the first-run
                   ' test sees 532 with it shown.
                   Assert.Equal(270, f.Width)
                   ' The expected text is built with the same format string as the label, so the
                   ' wait passes once the clock has written the current minute.
                   WaitFor(Function() f.ClockLabel.Text = Format(Now, "dddd MMMM dd yyyy hh:mm tt"), "the clock")
                   ' Once online, the status shows the customer number from the account settings.
                   WaitFor(Function() f.Statustxt.Text = "Customer # AB1234abcdefgh", "the status")
                   Assert.Equal("Online", f.BtnOnline.Text)
                   Assert.Empty(UI.Boxes)
               End Sub)
    End Sub

    <Fact>
    Sub FirstRunOpensTheWelcomeAndTheSettings()
        UI.Run(Sub()
                   ' With no settings file, starting opens the welcome form and the widened
                   ' settings panel, and the dialer stays off line.
                   Reset()
                   Dim f = Start()
                   Assert.True(IsOpen(Of Cricket.Form1)())
                   Assert.True(f.SettingsPanel.Visible)
                   Assert.Equal(532, f.Width)
                   WaitFor(Function() f.Statustxt.Text = "Off Line...", "the status")
                   ' OK on the welcome form must close it.
                   Click(Cricket.My.MyProject.Forms.Form1.OkCmd)
                   Assert.False(IsOpen(Of Cricket.Form1)())
               End Sub)
    End Sub

    <Fact>
    Sub GoesOfflineAndOnlineAgainRegisteringAfterTheCall()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' The account's line count gives two list entries, both FREE after going
                   ' online.
                   Assert.Equal({"Line-1 : FREE", "Line-2 : FREE"}, f.ListLines.Items.Cast(Of String))
                   ' The log is cleared so the asserts below see only the entries written by this
                   ' toggle.
                   f.ListStatusLog.Items.Clear()
                   f.BtnOnline.PerformClick()
                   Assert.Equal("Offline", f.BtnOnline.Text)
                   Assert.Equal("Off Line...", f.Statustxt.Text)
                   Assert.False(Agent(f).IsLineOpen(0))
                   WaitFor(Function() Logged(f, "Unregistered successfully."), "the unregistering")

                   Dim status As New List(Of String)
                   ' Every status text is recorded, because "Ready..." can be replaced before the
                   ' label is polled.
                   AddHandler f.Statustxt.TextChanged, Sub() status.Add(f.Statustxt.Text)
                   f.ListStatusLog.Items.Clear()
                   f.BtnOnline.PerformClick()
                   Assert.Equal("Online", f.BtnOnline.Text)
                   ' Right after the click, only the first entry is logged. The other two arrive
                   ' later, which is why the full list is checked only after "Ready...".
                   Assert.Equal({"Registering to SIP Proxy."}, f.ListStatusLog.Items.Cast(Of String))
                   WaitFor(Function() status.Contains("Ready..."), "Ready")
                   Assert.Equal({"Registering to SIP Proxy.", "Trying to register.", "Success to register."}, f.ListStatusLog.Items.Cast(Of String))
                   Assert.True(Agent(f).IsLineOpen(1))
               End Sub)
    End Sub

    <Fact>
    Sub GoingOnlineNeedsACallerIdAndALine()
        UI.Run(Sub()
                   ' Removing Displayname makes the start warn, show the settings and stay
                   ' Offline.
                   Reset("bin/clickdialer.ini", Account.Replace("Displayname=5559876543", ""))
                   Dim f = Start()
                   Assert.Contains("Please enter a Caller ID#: number.", UI.Boxes)
                   Assert.True(f.SettingsPanel.Visible)
                   Assert.Equal("Offline", f.BtnOnline.Text)

                   f.EditAccountDisplayName.Text = "5559876543"
                   ' A line count of 0 is refused with a message and leaves the button Offline.
                   ' With 1, going online lists a single FREE line.
                   f.EditTotalLine.Text = "0"
                   UI.Boxes.Clear()
                   f.BtnOnline.PerformClick()
                   WaitFor(Function() UI.Boxes.Contains("Total number of lines must be greater than 0."), "the message")
                   Assert.Equal("Offline", f.BtnOnline.Text)
                   f.EditTotalLine.Text = "1"
                   f.BtnOnline.PerformClick()
                   Assert.Equal("Online", f.BtnOnline.Text)
                   Assert.Equal({"Line-1 : FREE"}, f.ListLines.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Sub RegistrationFailsWithoutAUserName()
        UI.Run(Sub()
                   ' Dropping the Login line leaves no user name, so registration fails and the
                   ' failure label is shown.
                   Reset("bin/clickdialer.ini", Account.Replace(vbLf & "Login=abcdefgh", ""))
                   Dim f = Start()
                   WaitFor(Function() Logged(f, "Failed: No user name."), "the failure")
                   Assert.True(f.BadRegLabel.Visible)
                   Assert.StartsWith("Registration failed.", f.BadRegLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Sub RemoteResponsesAreLoggedAndForbiddenHangsUp()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Dim a = Agent(f)
                   Connect(f, "5551234567")
                   Assert.True(Logged(f, "Line- 1: Response: Ringing"))
                   ' 183 is a provisional SIP response: it is logged and the line stays busy. 486
                   ' is final: it is logged with "Fail to connect." and the line is freed.
                   a.RemoteResponse(0, 183, "Session Progress")
                   WaitFor(Function() Logged(f, "Line- 1: Response: Session Progress"), "the provisional response")
                   Assert.True(a.IsLineBusy(0))
                   a.RemoteResponse(0, 486, "Busy Here")
                   WaitFor(Function() Logged(f, "Line- 1: Fail to connect."), "the failure")
                   Assert.True(Logged(f, "Line- 1: Response: Busy Here"))
                   Assert.False(a.IsLineBusy(0))

                   ' Each of these final responses must also free the line. Val reads the leading
                   ' digits, so "302 Moved" gives 302, and Substring(4) gives "Moved" for the
                   ' reason text.
                   For Each response In {"302 Moved", "503 Unavailable", "603 Decline"}
                       f.BtnDial.PerformClick()
                       a.RemoteResponse(0, Val(response), response.Substring(4))
                       WaitFor(Function() f.ListStatusLog.Items.Cast(Of String).Any(Function(l) l.EndsWith("Response: " & response.Substring(4))), response)
                       Assert.False(a.IsLineBusy(0))
                   Next

                   ' 403 is handled as a hang-up: it is logged that way, the hang-up button hides
                   ' and the line list returns to FREE.
                   f.BtnDial.PerformClick()
                   a.RemoteResponse(0, 403, "Forbidden")
                   WaitFor(Function() Logged(f, "Line- 1: Hung up."), "the hang-up")
                   Assert.False(f.BtnHangUp.Visible)
                   WaitFor(Function() f.ListLines.Items(0) = "Line-1 : FREE", "the free line")
               End Sub)
    End Sub

    <Fact>
    Sub SavingKeepsTheFilesOtherLines()
        UI.Run(Sub()
                   ' The account is wrapped in a leading comment line and a trailing [Data]
                   ' section. With this file, cusNumber is expected to be editable.
                   Reset("bin/clickdialer.ini", "; settings" & vbLf & Account & "[Data]" & vbLf & "adminaccess=1" & vbLf)
                   Dim f = Start()
                   Assert.True(f.cusNumber.Enabled)
                   f.EditAccountDisplayName.Text = "(555) 123-4567"
                   f.Button1.PerformClick()
                   Dim lines = File.ReadAllLines("C:/powerdialer/bin/clickdialer.ini")
                   Assert.Equal("; settings", lines(0))
                   Assert.Equal("[System]", lines(1))
                   ' Displayname stays on the fourth line, after the comment, [System] and one
                   ' more line, and is saved as digits only, so "(555) 123-4567" becomes
                   ' 5551234567.
                   Assert.Equal("Displayname=5551234567", lines(3))
                   ' Saving must leave a single cusNumber key rather than add a second one.
                   Assert.Single(lines, Function(l) l.StartsWith("cusNumber="))
                   ' The last two lines must still be the untouched [Data] section.
                   Assert.Equal({"[Data]", "adminaccess=1"}, lines.Skip(lines.Length - 2))
               End Sub)
    End Sub

End Class
