Imports System.IO

Public Class contactsFrm

    ''' <summary>
    ''' Closing only hides the list: Module2.phoneListBoxes holds these boxes, which loadBook fills. The
    ''' boxes are saved back to the phone-list file, one entry a line.
    ''' </summary>
    Private Sub contactsFrm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Hide()
        Dim sw As New StreamWriter("C:\powerdialer\bin\phonelist.txt", False)
        For Each Entry As TextBox In phoneListBoxes
            sw.WriteLine(Entry.Text)
        Next
        sw.Close()
    End Sub

    ''' <summary>
    ''' Clicking a filled entry puts its digits in the dial box, so "Bob 555-123-4567" dials
    ''' 5551234567.
    ''' </summary>
    Private Sub Entry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click, TextBox2.Click, TextBox3.Click, TextBox4.Click, TextBox5.Click, TextBox6.Click, TextBox7.Click, TextBox8.Click, TextBox9.Click, TextBox10.Click, TextBox11.Click, TextBox12.Click
        Dim Entry As TextBox = sender
        If Entry.Text = "" Then Exit Sub
        MainForm.EditPhoneNo.Text = New String(Array.FindAll(Entry.Text.ToCharArray(), AddressOf Char.IsDigit))
    End Sub

End Class
