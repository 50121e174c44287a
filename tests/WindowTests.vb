''' <summary>The dialer's smaller windows and its settings panel.</summary>
Public Class WindowTests

    <Fact>
    Sub CallLogsListTheMonthsRowsNewestIncluded()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' Seeds this month's log with one eight-field row, dated earlier than the call
                   ' made next.
                   File.WriteAllText("C:/powerdialer/logs/" & f.dateTxT.Text & "calllog.csv", "1,5550001111,12,Ann,01/02/26,09:00 AM,I,1" & vbLf)
                   Connect(f, "5551234567")
                   f.BtnHangUp.PerformClick()
                   WaitFor(Function() Logged(f, "Line- 1: Hung up."), "the hang-up")
                   f.CallLogOut.PerformClick()
                   Dim logs = Cricket.My.MyProject.Forms.CallLogsFrm
                   Assert.True(logs.Visible)
                   ' The window lists the seeded number first and the new call second.
                   Assert.Equal({"5550001111", "5551234567"}, logs.LogList.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' The fields after the number become subitems in file order, and the eighth
                   ' field is not shown.
                   Assert.Equal({"12", "Ann", "01/02/26", "09:00 AM", "I"}, logs.LogList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text))
               End Sub)
    End Sub

    <Fact>
    Sub PhoneListLoadsSavesAndDials()
        UI.Run(Sub()
                   ' Each phone-list line fills one text box in order, so two lines leave TextBox3
                   ' empty.
                   Reset("bin/clickdialer.ini", Account, "bin/phonelist.txt", "Bob 555-123-4567" & vbLf & "5559876543" & vbLf)
                   Dim f = Start()
                   f.phoneListShow.PerformClick()
                   Dim book = Cricket.My.MyProject.Forms.contactsFrm
                   Assert.True(book.Visible)
                   Assert.Equal({"Bob 555-123-4567", "5559876543", ""}, {book.TextBox1.Text, book.TextBox2.Text, book.TextBox3.Text})
                   ' Clicking an entry puts only its digits in the dial box: "Bob 555-123-4567"
                   ' gives 5551234567.
                   Click(book.TextBox1)
                   Assert.Equal("5551234567", f.EditPhoneNo.Text)
                   book.TextBox3.Text = "Carol 5557778888"
                   ' Closing hides the window rather than disposing it and writes the boxes back,
                   ' so the typed third entry becomes the file's third line.
                   book.Close()
                   Assert.False(book.Visible)
                   Assert.Equal("Carol 5557778888", File.ReadAllLines("C:/powerdialer/bin/phonelist.txt")(2))
                   ' Reopening shows the same window, with the first entry unchanged.
                   f.phoneListShow.PerformClick()
                   Assert.True(book.Visible)
                   Assert.Equal("Bob 555-123-4567", book.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub CallerIdWindowChangesTheNumberAndRegistersAgain()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' The caller-ID window opens with the saved display name.
                   f.cidMulti.PerformClick()
                   Dim cid = Cricket.My.MyProject.Forms.cidForm
                   Assert.Equal("5559876543", cid.cidTxT.Text)
                   cid.cidTxT.Text = "(555) 222-3333"
                   f.ListStatusLog.Items.Clear()
                   ' OK stores the digits only, in both the panel and the settings file. It then
                   ' closes the window and registers again, which logs an unregister followed by a
                   ' new registration.
                   cid.OkCmd.PerformClick()
                   Assert.Equal("5552223333", f.EditAccountDisplayName.Text)
                   Assert.Equal("5552223333", Ini("bin\clickdialer.ini", "Displayname"))
                   WaitFor(Function() cid.IsDisposed, "the window to go")
                   WaitFor(Function() Logged(f, "Success to register."), "the new registration")
                   Assert.True(Logged(f, "Unregistered successfully."))
                   Assert.Equal("Online", f.BtnOnline.Text)
               End Sub)
    End Sub

    <Fact>
    Sub TheLastRecordingGetsTheTypedName()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' Redial calls the number in lastnumbercalled.txt, and the record button
                   ' becomes enabled once that call is up.
                   File.WriteAllText("C:/powerdialer/bin/lastnumbercalled.txt", "5551234567")
                   f.RedialClick.PerformClick()
                   WaitFor(Function() f.recordClick.Enabled, "the call")
                   f.recordClick.PerformClick()
                   Assert.True(Agent(f).IsRecording(0))
                   f.CheckStartRecording.Checked = False
                   ' The recording name is read before hanging up, and the wait then expects a
                   ' file with that name in the messages folder.
                   Dim recorded = f.recordNameTxT.Text
                   f.BtnHangUp.PerformClick()
                   WaitFor(Function() File.Exists("C:/powerdialer/messages/" & recorded), "the recording")

                   f.CustomCmd.PerformClick()
                   Dim namer = Cricket.My.MyProject.Forms.recordnamefrm
                   namer.nameTxT.Text = "Smith call"
                   ' The typed name plus .wav must replace the recording. The folder must hold
                   ' only that file afterwards, and the name box shows it.
                   namer.OkCmd.PerformClick()
                   Assert.Equal({"Smith call.wav"}, Directory.GetFiles("C:/powerdialer/messages").Select(Function(p) Path.GetFileName(p)))
                   Assert.Equal("Smith call.wav", f.recordNameTxT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub HelpOpens()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.helpCmd.PerformClick()
                   Assert.True(IsOpen(Of Cricket.helpfrm)())
                   ' Opening help must show text that mentions "Hang Up".
                   Assert.Contains("Hang Up", Cricket.My.MyProject.Forms.helpfrm.HelpTxT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub CustomerNumberFillsTheAccount()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' Typing a customer number fills the account. The characters after the first
                   ' six, abcdefgh, become the user name and auth login, and characters 3 to 6,
                   ' 1234, prefix the domain and proxy.
                   f.cusNumber.Text = "CZ1234abcdefgh"
                   Assert.Equal({"abcdefgh", "abcdefgh", "1234.melvenia.com", "1234.melvenia.com"}, {f.EditAccountUserName.Text, f.EditAccountAuthLogin.Text, f.EditAccountDomain.Text, f.EditAccountSIPProxy.Text})
                   ' The password is the whole customer number followed by those four digits:
                   ' CZ1234abcdefgh plus 1234.
                   Assert.Equal("CZ1234abcdefgh1234", f.EditAccountAuthPassword.Text)
                   Assert.Equal("Click Dialer v2.0.35", f.Text)
                   Assert.False(f.CheckBoxDC.Checked)
                   ' The DC box follows the customer number: it is unchecked for CZ1234abcdefgh
                   ' and checked for AB6234xyz, whose user name becomes xyz.
                   f.cusNumber.Text = "AB6234xyz"
                   Assert.True(f.CheckBoxDC.Checked)
                   Assert.Equal("xyz", f.EditAccountUserName.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SaveKeepsTheCallerIdsDigitsAndLoadReadsBack()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.EditAccountDisplayName.Text = "(555) 123-4567"
                   f.ExtPwTxT.Text = "abcd"
                   f.LMUser.Text = "agent7"
                   ' Saving keeps only the caller ID's digits. It stores the extension password
                   ' upper-cased and the password as the upper-cased customer number plus 1234.
                   f.Button1.PerformClick()
                   Assert.Contains("Changes have been saved.", UI.Boxes)
                   Assert.Equal("5551234567", f.EditAccountDisplayName.Text)
                   Assert.Equal({"5551234567", "ABCD", "AB1234ABCDEFGH1234", "agent7"}, {"Displayname", "PasswordExt", "Password", "LMUser"}.Select(Function(k) Ini("bin\clickdialer.ini", k)))

                   ' "none" is refused with a message, and the settings file keeps the previous
                   ' display name.
                   f.EditAccountDisplayName.Text = "none"
                   f.Button1.PerformClick()
                   Assert.Contains("Please enter your Caller ID number.", UI.Boxes)
                   Assert.Equal("5551234567", Ini("bin\clickdialer.ini", "Displayname"))

                   f.LMUser.Text = "other"
                   ' Button2 reloads the saved settings, undoing the unsaved "other". After a
                   ' restart, the saved values come back.
                   f.Button2.PerformClick()
                   Assert.Equal("agent7", f.LMUser.Text)
                   f = Restart()
                   Assert.Equal({"5551234567", "ABCD", "agent7"}, {f.EditAccountDisplayName.Text, f.ExtPwTxT.Text, f.LMUser.Text})
               End Sub)
    End Sub

    <Fact>
    Sub SwitchesAndListsSaveAtOnce()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   f.SettingsClick.PerformClick()
                   ' Each switch writes its key to the settings file as soon as it is clicked.
                   Click(f.RecordAllCalls)
                   Assert.Equal("1", Ini("bin\clickdialer.ini", "recordall"))
                   Click(f.CheckBox1)
                   ' Checking CheckBox1 fixes the port at 5560, shows it, and stores randomport 0.
                   ' Unchecking it shows a port from 5700 to 5759, as the pattern requires.
                   Assert.Equal({"5560", "0", "5560"}, {f.portLabel.Text, Ini("bin\clickdialer.ini", "randomport"), Ini("bin\clickdialer.ini", "portnumber")})
                   Click(f.CheckBox1)
                   Assert.Matches("^57[0-5][0-9]$", f.portLabel.Text)
                   Click(f.CheckBoxDC)
                   Assert.Equal("1", Ini("bin\clickdialer.ini", "dcserver"))
                   Click(f.AWSCheckBox)
                   Assert.Equal("1", Ini("bin\clickdialer.ini", "AWSPam"))
                   f.progCombo.SelectedItem = "3"
                   Assert.Equal("3", Ini("bin\clickdialer.ini", "progdelay"))
                   ' An empty file path falls back to the messages folder.
                   f.filePathTxt.Text = ""
                   Assert.Equal("c:\powerdialer\messages", f.filePathTxt.Text)

                   Assert.False(f.Button7.Visible)
                   ' CheckBox2 toggles copytoclipboard and Button7's visibility together.
                   Click(f.CheckBox2)
                   Assert.Equal({"1", "True"}, {Ini("bin\clickdialer.ini", "copytoclipboard"), f.Button7.Visible.ToString()})
                   Click(f.CheckBox2)
                   Assert.Equal({"0", "False"}, {Ini("bin\clickdialer.ini", "copytoclipboard"), f.Button7.Visible.ToString()})
                   ' The last clicks leave clipboard copying on, CheckBox1 off and telCheck on.
                   ' After a restart, those switches, the port label 5560 and delay 3 are expected
                   ' back.
                   Click(f.CheckBox2)
                   Click(f.CheckBox1)
                   Click(f.telCheck)
                   f = Restart()
                   Assert.True(f.Button7.Visible)
                   Assert.True(f.RecordAllCalls.Checked AndAlso f.AWSCheckBox.Checked AndAlso f.telCheck.Checked)
                   Assert.Equal({"False", "5560", "3"}, {f.CheckBox1.Checked.ToString(), f.portLabel.Text, f.progCombo.Text})
               End Sub)
    End Sub

End Class
