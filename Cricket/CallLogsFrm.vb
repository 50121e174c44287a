Public Class CallLogsFrm

    ''' <summary>
    ''' Each time the window opens, MainForm reloads this month's call log and its rows are listed.
    ''' A row is id, number, length, name, date, time, direction (I, O or M) and line mode.
    ''' </summary>
    Private Sub CallLogsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sRow As String
        Dim sFields() As String
        MainForm.loadLogsCmd.PerformClick()
        For Each sRow In MainForm.log1txt.Lines
            sFields = Split(sRow, ",")
            If UBound(sFields) >= 6 Then
                LogList.Items.Add(New ListViewItem(New String() {sFields(1), sFields(2), sFields(3), sFields(4), sFields(5), sFields(6)}))
            End If
        Next
    End Sub

End Class
