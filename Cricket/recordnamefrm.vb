Public Class recordnamefrm

    ''' <summary>
    ''' Renames the last recording, recordNameTxT in the recording folder, to the typed name, with
    ''' ".wav" added when it is missing.
    ''' </summary>
    Private Sub OkCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkCmd.Click
        Dim sFolder As String = Trim(MainForm.filePathTxt.Text) & "\"
        Dim sName As String = Trim(nameTxT.Text)
        If sName = "" Then Exit Sub
        If LCase(Microsoft.VisualBasic.Right(sName, 4)) <> ".wav" Then sName = sName & ".wav"
        Try
            Rename(sFolder & MainForm.recordNameTxT.Text, sFolder & sName)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        MainForm.recordNameTxT.Text = sName
        Close()
    End Sub

End Class
