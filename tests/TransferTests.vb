''' <summary>The transfer panel and the PAM buttons.</summary>
Public Class TransferTests

    ''' <summary>
    ''' Two entries, the second followed by a label after a space. The combo shows both as written,
    ''' and the blind-transfer test expects the label dropped when transferring.
    ''' </summary>
    Private Shared ReadOnly TransferList As String = "5551112222" & vbLf & "5553334444 Sales" & vbLf

    <Fact>
    Sub TransferPanelOpensWithTheSavedNumberAndSavesAChoice()
        UI.Run(Sub()
                   ' Reset takes path and content pairs. transfernum.ini holds the number the
                   ' panel opens with.
                   Reset("bin/clickdialer.ini", Account, "bin/transfer.txt", TransferList, "bin/transfernum.ini", "[System]" & vbLf & "Transfernum=5559990000" & vbLf)
                   Dim f = Start()
                   Assert.Equal({"5551112222", "5553334444 Sales"}, f.ComboBox1.Items.Cast(Of String))
                   f.TransferPush.PerformClick()
                   ' The panel is shown by moving it to Left 8 and hidden by moving it to 800, so
                   ' the tests check its position.
                   Assert.Equal(8, f.TransferPanel.Left)
                   Assert.Equal("5559990000", f.EditTransferPhoneNo.Text)
                   ' Picking a combo entry copies it into the transfer box and writes it to
                   ' transfernum.ini at once, label included.
                   f.ComboBox1.SelectedIndex = 1
                   Assert.Equal("5553334444 Sales", f.EditTransferPhoneNo.Text)
                   Assert.Equal("5553334444 Sales", Ini("bin\transfernum.ini", "Transfernum"))
                   f.CloseTranPan.PerformClick()
                   Assert.Equal(800, f.TransferPanel.Left)
               End Sub)
    End Sub

    <Fact>
    Sub TrialCustomersCantTransfer()
        UI.Run(Sub()
                   ' Changing the AB1234 prefix to CA1234 gives a trial customer, for whom the
                   ' transfer button only shows a message and the panel stays put.
                   Dim f = StartWith(Account.Replace("AB1234", "CA1234"))
                   f.TransferPush.PerformClick()
                   Assert.Contains("This is off in Trial Mode.", UI.Boxes)
                   Assert.NotEqual(8, f.TransferPanel.Left)
               End Sub)
    End Sub

    <Fact>
    Sub BlindTransferSendsTheCallToTheEntrysNumber()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Connect(f, "5551234567")
                   f.TransferPush.PerformClick()
                   f.EditTransferPhoneNo.Text = "5553334444 Sales"
                   f.BtnTransferCall.PerformClick()
                   ' "5553334444 Sales" is transferred as 5553334444. The panel is hidden, the
                   ' line frees, and the single call-log row has "O" in its seventh column.
                   Assert.Equal("5553334444", Agent(f).RemoteTransferredTo(0))
                   Assert.Equal(800, f.TransferPanel.Left)
                   WaitFor(Function() Logged(f, "Line- 1: Hung up."), "the line to free")
                   Assert.Equal("O", Assert.Single(Rows(f))(6))

                   Connect(f, "5551234567")
                   ' Unlike the labelled entry, "555 111222" reaches the transfer unchanged, inner
                   ' space included.
                   f.EditTransferPhoneNo.Text = "555 111222"
                   f.BtnTransferCall.PerformClick()
                   Assert.Equal("555 111222", Agent(f).RemoteTransferredTo(0))
               End Sub)
    End Sub

    <Fact>
    Sub ConsultCallJoinAndLineHangUps()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   Connect(f, "5551234567")
                   f.TransferPush.PerformClick()
                   f.EditTransferPhoneNo.Text = "(555) 111-2222"
                   f.CallTranClick.PerformClick()
                   ' The consult call goes out on line index 1 as digits only, "(555) 111-2222"
                   ' giving 5551112222, and that line becomes selected.
                   Assert.Equal("5551112222", Agent(f).RemoteNumber(1))
                   Assert.Equal(1, f.ListLines.SelectedIndex)
                   WaitFor(Function() f.cidLine2.Text = "Line-2 : BUSY", "the consult call")

                   ' Choosing the same line on both sides is refused with a message, and the lines
                   ' are left as they were.
                   f.ComboConsultLineB.SelectedIndex = 0
                   f.BtnConsultTransfer.PerformClick()
                   Assert.Contains("Please select two different lines.", UI.Boxes)
                   f.ComboConsultLineB.SelectedIndex = 1
                   f.BtnConsultTransfer.PerformClick()
                   Assert.False(Agent(f).IsLineBusy(0) OrElse Agent(f).IsLineBusy(1))
                   Assert.Equal(0, f.ListLines.SelectedIndex)
                   WaitFor(Function() f.cidLine1.Text = "Line-1 : FREE" AndAlso f.cidLine2.Text = "Line-2 : FREE", "both lines free")

                   ' Both call-log file names built from the date fields are removed, so the row
                   ' counts below start from nothing.
                   File.Delete("C:/powerdialer/logs/" & f.dateTxT.Text & "calllog.csv")
                   File.Delete("C:/powerdialer/logs/" & f.dateTxT.Text & f.dayTxT.Text & "calllog.csv")
                   Connect(f, "5551234567")
                   f.EditTransferPhoneNo.Text = "5551112222"
                   f.CallTranClick.PerformClick()
                   WaitFor(Function() f.cidLine2.Text = "Line-2 : BUSY", "the consult call")
                   f.HangupLine2.PerformClick()
                   Assert.False(Agent(f).IsLineBusy(1))
                   UI.Pump(300)
                   Assert.Equal("2", Assert.Single(Rows(f))(7))
                   f.HangUpTran1.PerformClick()
                   Assert.False(Agent(f).IsLineBusy(0))
                   UI.Pump(300)
                   Assert.Equal(2, Rows(f).Length)
                   ' The line-1 hang-up adds a second row, marked "1" and carrying the first
                   ' call's number.
                   Assert.Equal({"1", "5551234567"}, {Rows(f).Last()(7), Rows(f).Last()(1)})
               End Sub)
    End Sub

    <Fact>
    Sub PamButtonsTransferAndListenButtonsDial()
        UI.Run(Sub()
                   Dim f = StartOnline()
                   ' The three arrays are parallel: index n pairs a transfer button, a listen
                   ' button and a code. Each code is followed by the account's user name abcdefgh,
                   ' so Pam1Click sends *55abcdefgh.
                   Dim transfers = {f.Pam1Click, f.Pam2Click, f.Pam3Click, f.Pam4Click, f.Pam5Click}
                   Dim listens = {f.PamLisClick, f.PamLisClick1, f.PamLisClick2, f.PamLisClick3, f.PamLisClick4}
                   Dim codes = {"*55", "*56", "*57", "*58", "*54"}
                   ' PamRecStart opens the listen panel that holds the listen buttons.
                   f.PamRecStart.PerformClick()
                   Assert.True(f.LisPanel.Visible)
                   For n = 0 To 4
                       f.EditPhoneNo.Text = "5551234567"
                       f.BtnDial.PerformClick()
                       transfers(n).PerformClick()
                       Assert.Equal(codes(n) & "abcdefgh", Agent(f).RemoteTransferredTo(0))
                       ' A PAM transfer must also clear the phone box for the next number.
                       Assert.Equal("", f.EditPhoneNo.Text)

                       listens(n).PerformClick()
                       Assert.Equal(codes(n) & "abcdefgh", Agent(f).RemoteNumber(0))
                       ' A listen button dials its code on line index 0 and marks the call LIS.
                       Assert.Equal("LIS", f.lisCallTxT.Text)
                       f.BtnHangUp.PerformClick()
                   Next
                   ' Here no hang-up is clicked between listens, and each listen still dials line
                   ' index 0 and shows the hang-up button.
                   For n = 1 To 4
                       UI.Pump(300)
                       listens(n).PerformClick()
                       Assert.Equal(codes(n) & "abcdefgh", Agent(f).RemoteNumber(0))
                       Assert.True(f.BtnHangUp.Visible)
                   Next
                   f.EditPhoneNo.Text = "5559998888"
                   f.BtnDial.PerformClick()
                   WaitFor(Function() f.ListLines.Items(1) = "Line-2 : HOLD", "the call on line 2")
                   Agent(f).RemoteHangUp(1)
                   WaitFor(Function() Logged(f, "Line- 2: Hung up."), "the hang-up")
                   Assert.Equal("5559998888", Rows(f).Last()(1))
               End Sub)
    End Sub

    <Fact>
    Sub ClickToCallPamCommandsTransferTheCall()
        UI.Run(Sub()
                   Dim f = StartOnline("usetel=1")
                   Connect(f, "5551234567")
                   File.WriteAllText("C:/powerdialer/clicktocall/callnumber.txt", "#PAM3" & vbLf)
                   WaitFor(Function() Not Agent(f).IsLineBusy(0), "the transfer")
                   Assert.Equal("*57abcdefgh", Agent(f).RemoteTransferredTo(0))
               End Sub)
    End Sub

End Class
