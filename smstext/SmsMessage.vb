' Keeps a list of SMS message templates in a CSV file and shows them in a grid, where clicking a
' row copies its message into smsMain's Message box. The load handler reads the file, or creates
' it with a starter row, and stores the path in filename. The save handler rewrites the file from
' the grid and then reloads it using that stored path, so it relies on the form having loaded
' first. Timer1 keeps the form positioned relative to smsMain.
Imports System
Imports System.IO
Imports System.Text
Public Class SmsMessage

    Private filename As String

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        On Error Resume Next
        ' Delim is quote-comma-quote, and fields are joined and split on it with no outer quotes.
        ' For example, the row {1, Hi} is written as 1","Hi and reads back as two cells.
        Dim Delim As String = """," & """"

        ' The query is deferred and only runs in the write loop, after confirmation. It skips the
        ' grid's new-row placeholder and turns Nothing cells into empty strings.
        Dim rows = From row As DataGridViewRow In DataGridView1.Rows.Cast(Of DataGridViewRow)()
                   Where Not row.IsNewRow
                   Select Array.ConvertAll(row.Cells.Cast(Of DataGridViewCell).ToArray, Function(c) If(c.Value IsNot Nothing, c.Value.ToString, ""))

        ' Only Yes falls through to the save; Cancel and No both leave.
        Dim answer As Integer = MsgBox("Are your sure you want to Save this message?", vbYesNoCancel, "Save this message?")
        Select Case answer
            Case vbCancel
                Exit Sub
            Case vbNo
                Exit Sub
            Case vbYes
        End Select

        ' Opens without append, so the file is replaced by the current grid rows. When it can't be
        ' written, the grid keeps the edits.
        Using sw As New System.IO.StreamWriter("C:\Powerdialer\smsmessages\smsmessages.csv")
            For Each r In rows
                sw.WriteLine(String.Join(Delim, r))
            Next
        End Using
        ' With On Error Resume Next, write failures raise no exception and are detected only here.
        If Err.Number <> 0 Then
            MsgBox("Message not saved.")
            Exit Sub
        End If

        MsgBox("Message saved.")

        ' Reloading makes the grid show exactly what was written.
        DataGridView1.Rows.Clear()
        Dim csvLine As String = ""

        If File.Exists(filename) Then


            Dim reader As StreamReader = New StreamReader(filename, System.Text.Encoding.UTF8)
            Do While reader.Peek <> -1
                csvLine = reader.ReadLine
                Dim results() As String = Split(csvLine, Delim)
                DataGridView1.Rows.Add(results)

            Loop
            reader.Close()
        Else
            MsgBox("File Does Not Exist")
        End If

    End Sub

    Private Sub SmsMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView1.Rows.Clear()

        Dim csvLine As String = ""
        Dim Delim As String = """," & """"
        filename = "C:\Powerdialer\smsmessages\smsmessages.csv"
        If File.Exists(filename) Then

            Dim reader As StreamReader = New StreamReader(filename, System.Text.Encoding.UTF8)
            Do While reader.Peek <> -1
                csvLine = reader.ReadLine
                Dim results() As String = Split(csvLine, Delim)
                DataGridView1.Rows.Add(results)

            Loop
            reader.Close()
        Else
            Dim writer As New System.IO.StreamWriter("C:\Powerdialer\smsmessages\smsmessages.csv", True)
            ' The starter row has the same two-field layout the reader splits.
            writer.WriteLine("1" & Delim & "This is your first TEXT message click to edit.")
            writer.Close()
            MessageBox.Show("A new Message has been created.", "New message created.", MessageBoxButtons.OK)
            ' Timer2 then closes the form through Button1.
            Timer2.Enabled = True
        End If
    End Sub

    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        Try
            If e.RowIndex >= 0 Then

                Dim selectedRow As DataGridViewRow = Me.DataGridView1.Rows(e.RowIndex)
                ' Any failure here is ignored by the empty Catch.
                smsMain.Message.Text = selectedRow.Cells("message").Value.ToString
                smsMain.Message.Select()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Places the form 600 pixels left of and 40 pixels above smsMain.
        Me.Left = smsMain.Left - 600
        Me.Top = smsMain.Top - 40
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Button1.PerformClick()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub Button1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter
        ' Hovering over Button1 closes the form, just as clicking it does.
        Me.Dispose()
    End Sub
End Class
