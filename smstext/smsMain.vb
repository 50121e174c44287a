Public Class smsMain

    ''' <summary>
    ''' Shows the number the dialer's T button wrote as CELL in textLead.txt and opens the canned
    ''' messages, which keep themselves 600 px left of and 40 px above this window; it starts at
    ''' 610, 60 so that they stand on the screen.
    ''' </summary>
    Private Sub smsMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CellTxT.Text = ReadINI("System", "CELL", "C:\Powerdialer\bin\textLead.txt")
        SmsMessage.Show()
    End Sub

End Class
