''' <summary>smstext: smsMain and the canned messages beside it.</summary>
Public Class SmsTests

    ''' <summary>Starts smstext as its Sub Main does and waits until the canned messages have loaded.</summary>
    Private Shared Function StartSms() As smstext.smsMain
        ' Takes the form from the project's default-instance collection, so it is the same smsMain
        ' instance other code reaches by that name. The wait below relies on showing it to bring
        ' up the canned-message window.
        Dim m = smstext.My.MyProject.Forms.smsMain
        m.Show()
        WaitFor(Function() smstext.My.MyProject.Forms.SmsMessage.Visible, "the canned messages")
        Return m
    End Function

    ''' <summary>
    ''' Reads the default SmsMessage instance fresh on every call. After that form is disposed, a
    ''' later call yields a new instance, so a test that must see the disposed window keeps its own
    ''' reference.
    ''' </summary>
    Private Shared Function Messages() As smstext.SmsMessage
        Return smstext.My.MyProject.Forms.SmsMessage
    End Function

    ''' <summary>
    ''' Flattens the grid into "id|text" strings and skips the blank placeholder row a DataGridView
    ''' adds for new entries. A file with one message therefore compares as exactly {"1|Hi there"},
    ''' and an empty cell just leaves its side of the bar empty.
    ''' </summary>
    Private Shared Function GridRows() As String()
        Return Messages().DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value & "|" & r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Sub ShowsTheNumberTheDialersTButtonPassedWithTheMessagesBeside()
        UI.Run(Sub()
                   ' Each message is stored as id","text, with quotes only around the separator.
                   ' The second message carries accented characters, so the grid check at the end
                   ' also shows they load without loss.
                   Reset("bin/clickdialer.ini", Account, "smsmessages/smsmessages.csv", "1"",""Hi there" & vbLf & "2"",""Ça va? À bientôt" & vbLf)
                   Dim f = Start()
                   f.EditPhoneNo.Text = "5551234567"
                   f.TextCmd.PerformClick()
                   ' The dialer is closed before smsMain starts, so the number typed there must
                   ' reach CellTxT after those forms are gone.
                   CloseAll()
                   Dim m = StartSms()
                   Assert.Equal("5551234567", m.CellTxT.Text)
                   ' The message window is expected 600 pixels left of smsMain and 40 above it.
                   ' For example, smsMain at Left 700, Top 300 puts it at 100, 200. The next
                   ' assert then requires that spot to be non-negative.
                   WaitFor(Function() Messages().Left = m.Left - 600 AndAlso Messages().Top = m.Top - 40, "the messages beside")
                   Assert.True(Messages().Left >= 0 AndAlso Messages().Top >= 0)
                   Assert.Equal({"1|Hi there", "2|Ça va? À bientôt"}, GridRows())
               End Sub)
    End Sub

    <Fact>
    Sub FirstRunCreatesTheFirstMessageAndCloses()
        UI.Run(Sub()
                   ' With no files seeded, showing smsMain makes the message window create the
                   ' first message and close itself.
                   Reset()
                   Dim m = smstext.My.MyProject.Forms.smsMain
                   m.Show()
                   ' The reference is taken before the window closes, because Messages()
                   ' afterwards hands back a new, undisposed default instance.
                   Dim window = Messages()
                   WaitFor(Function() window.IsDisposed, "the window to close itself", 8000)
                   Assert.Contains("A new Message has been created.", UI.Boxes)
                   ' The created file holds exactly one line in the same id","text layout, ending
                   ' in a line feed.
                   Assert.Equal("1"",""This is your first TEXT message click to edit." & vbLf, File.ReadAllText("C:/powerdialer/smsmessages/smsmessages.csv"))
                   CloseAll()
                   ' Starting again after CloseAll shows the grid is filled from the created file
                   ' rather than from rows left in memory.
                   StartSms()
                   Assert.Equal({"1|This is your first TEXT message click to edit."}, GridRows())
               End Sub)
    End Sub

    <Fact>
    Sub ClickingAMessagePutsItInTheMessageBox()
        UI.Run(Sub()
                   Reset("smsmessages/smsmessages.csv", "1"",""Hi there" & vbLf & "2"",""Call me back" & vbLf)
                   Dim m = StartSms()
                   Dim grid = Messages().DataGridView1
                   ' The grid's protected click handler is raised directly with row index 1, the
                   ' second message, whose text must land in smsMain's message box.
                   Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(0, 1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                   Assert.Equal("Call me back", m.Message.Text)
                   ' Row index 2 lies past the two loaded messages, and the click must leave the
                   ' message box unchanged.
                   Raise(grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(0, 2, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                   Assert.Equal("Call me back", m.Message.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SavingWritesTheGridOnlyWhenAnsweredYesAndCloseCloses()
        UI.Run(Sub()
                   Reset("smsmessages/smsmessages.csv", "1"",""Hi there" & vbLf)
                   StartSms()
                   Dim row = Messages().DataGridView1.Rows(0)
                   row.Cells(0).Value = "2"
                   row.Cells(1).Value = "Call me back, José"
                   ' UI.Answer supplies the reply to the save prompt. With No, the file must stay
                   ' exactly as seeded even though both cells were edited.
                   UI.Answer = DialogResult.No
                   Messages().Button7.PerformClick()
                   Assert.Equal("1"",""Hi there" & vbLf, File.ReadAllText("C:/powerdialer/smsmessages/smsmessages.csv"))

                   UI.Answer = DialogResult.Yes
                   Messages().Button7.PerformClick()
                   Assert.Contains("Message saved.", UI.Boxes)
                   Assert.Equal("2"",""Call me back, José" & vbLf, File.ReadAllText("C:/powerdialer/smsmessages/smsmessages.csv"))
                   Assert.Equal({"2|Call me back, José"}, GridRows())

                   UI.Boxes.Clear()
                   Messages().DataGridView1.Rows(0).Cells(1).Value = "See you soon"
                   ' Holding the file open with FileShare.None makes the save's write fail. The
                   ' test then expects "Message not saved.", no success message, and the edited
                   ' row still in the grid.
                   Using locked As New FileStream("C:/powerdialer/smsmessages/smsmessages.csv", FileMode.Open, FileAccess.Read, FileShare.None)
                       Messages().Button7.PerformClick()
                   End Using
                   Assert.Contains("Message not saved.", UI.Boxes)
                   Assert.DoesNotContain("Message saved.", UI.Boxes)
                   Assert.Equal({"2|See you soon"}, GridRows())

                   ' The reference is kept because Button1 disposes the window, and Messages()
                   ' would otherwise return a new instance.
                   Dim window = Messages()
                   window.Button1.PerformClick()
                   Assert.True(window.IsDisposed)
               End Sub)
    End Sub

End Class
