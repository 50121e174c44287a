Public Class cidForm

    Private Sub cidForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cidTxT.Text = MainForm.EditAccountDisplayName.Text
    End Sub

    ''' <summary>
    ''' SaveIniData keeps the digits only. CallerIDChange then takes the dialer off line and on
    ''' again, so the new caller ID registers, and disposes this form.
    ''' </summary>
    Private Sub OkCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkCmd.Click
        MainForm.EditAccountDisplayName.Text = cidTxT.Text
        MainForm.SaveIniData()
        MainForm.CallerIDChange.Enabled = True
    End Sub

End Class
