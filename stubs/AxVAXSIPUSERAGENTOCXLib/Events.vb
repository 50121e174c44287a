' STAND-IN (see AxVaxSIPUserAgentOCX.vb): the argument classes of the SIP user agent control's
' events, each with the fields the dialer's handlers read.

Public Class _DVaxSIPUserAgentOCXEvents_OnFailToRegisterExEvent
    ''' <summary>
    ''' Unlike the classes that aximp generates, which set every field through a constructor, this
    ''' class and the others here without a Sub New have only a parameterless constructor.
    ''' </summary>
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnFailToReRegisterExEvent
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent
    Public callId As String
    Public userName As String
    Public displayName As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent
    Public callId As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent
    Public callId As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnProvisionalResponseEvent
    Public lineNo As Integer
    Public statusCode As Integer
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnRedirectionResponseEvent
    Public lineNo As Integer
    Public statusCode As Integer
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnRequestFailureResponseEvent
    Public lineNo As Integer
    Public statusCode As Integer
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnServerFailureResponseEvent
    Public lineNo As Integer
    Public statusCode As Integer
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent
    Public lineNo As Integer
    Public statusCode As Integer
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent
    Public lineNo As Integer
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent
    Public lineNo As Integer
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent
    Public lineNo As Integer

    Public Sub New(ByVal lineNo As Integer)
        Me.lineNo = lineNo
    End Sub
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent
    Public lineNo As Integer
    Public reasonPhrase As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnDTMFDigitEvent
    Public lineNo As Integer
    Public digit As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnPlayWaveDoneEvent
    Public lineNo As Integer
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent
    Public userName As String
    Public statusId As Integer
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent
    Public userName As String
    Public msgText As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent
    Public userName As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent
    Public userName As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent
    Public userName As String
End Class

Public Class _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent
    Public userName As String
End Class
