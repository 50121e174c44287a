''' <summary>
''' Runs MainForm's default instance as the main window until closed.
''' </summary>
Module Program
    Sub Main()
        Application.Run(MainForm)
    End Sub
End Module
