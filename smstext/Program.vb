''' <summary>
''' Runs smsMain's default instance as the main window until closed.
''' </summary>
Module Program
    Sub Main()
        Application.Run(smsMain)
    End Sub
End Module
