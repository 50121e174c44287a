''' <summary>
''' Closes the window when its OK button, OkCmd, is clicked.
''' </summary>
Public Class Form1

    Private Sub OkCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkCmd.Click
        Close()
    End Sub

End Class
