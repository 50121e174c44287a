' Module2's INI helpers stand in a file of their own, which smstext shares.
Partial Module Module2


    ''' <summary>
    ''' The ANSI entry point is declared, so all four strings are passed as ANSI; the call gives
    ''' nonzero when it succeeds and zero when it fails.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "kernel32" _
    Alias "WritePrivateProfileStringA" _
    (ByVal lpApplicationname As String, _
    ByVal lpKeyname As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' With Auto and an alias that has no A or W suffix, the runtime binds to whichever of the two
    ''' exports fits the platform.
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileString" ( _
     ByVal lpAppName As String, _
     ByVal lpKeyName As String, _
     ByVal lpDefault As String, _
     ByVal lpReturnedString As System.Text.StringBuilder, _
     ByVal nSize As Integer, _
     ByVal lpFileName As String) As Integer


    Public Function ReadINI(ByVal iSection As String, ByVal iKeyName As String, ByVal iFileName As String)
        Try
            Dim Ret As Integer, buffer As New System.Text.StringBuilder(1024)

            ' A missing file, section or key gives the empty default rather than Nothing, and a
            ' value longer than the 1024-character buffer comes back cut short.
            Ret = GetPrivateProfileString(iSection, iKeyName, "", buffer, buffer.Capacity, iFileName)
            ReadINI = buffer.ToString
        Catch ex As Exception
            MsgBox(ex.Message)
            ' ReadINI has no declared type, so it returns Object; Nothing comes back only when the
            ' call throws.
            ReadINI = Nothing
        End Try
    End Function

    Public Sub WriteINI(ByVal iSection As String, ByVal iKeyName As String, ByVal iNewString As String, ByVal iFileName As String)
        Try
            Dim lngResult As String

            ' The result is kept but never checked, so a write that fails without throwing shows
            ' no message.
            lngResult = WritePrivateProfileString(iSection, iKeyName, iNewString, iFileName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Function CheckIni(ByVal iFileName As String) As Boolean


        ' Only the file's existence is tested; its contents and sections are not.
        If My.Computer.FileSystem.FileExists(iFileName) Then
            Return True
        Else
            Return False
        End If



    End Function
End Module
