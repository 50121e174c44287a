' STAND-IN, not the real thing: this replaces the ActiveX SIP user agent control that the dialer's
' designer creates (AxVAXSIPUSERAGENTOCXLib.AxVaxSIPUserAgentOCX). That SDK, the SIP server it
' signs in to and the phones at the far end can't be had here. This plain Windows Forms control
' keeps the account and the state of each line, answers every Is... call from that state, refuses
' what a real agent would refuse (with a reason for GetErrorReason) and raises the SDK's events
' after the call has returned, on the UI thread, in order. There is no network and no sound
' hardware: calls connect at once, no audio devices exist, levels are 0. The Remote... members
' play the far end, for tests and tries.
Imports System.ComponentModel
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text

Public Class AxVaxSIPUserAgentOCX
    Inherits Control
    Implements ISupportInitialize

    Private Class LineState
        Public Busy, Hold, Recording, Playing, Listen, MuteSpk, MuteMic, ConfListen, ConfSpeak, ForceInbandDTMF As Boolean
        Public Number As String = ""
        Public RecStart, RecStop As Date
        Public HasRecording As Boolean
        Public PlayFile As String = ""
        Public PlayLength, PlayOffset As Integer
        Public PlayStarted As Date
        Public RemoteDigits As String = ""
        Public TransferredTo As String = ""
    End Class

    Private m_Init, m_Registered, m_RegisterTried As Boolean
    Private m_UserName, m_Login, m_Password, m_DisplayName, m_Domain, m_Proxy As String
    Private m_Lines As New List(Of LineState)
    Private m_Ringing As New Dictionary(Of String, String())
    Private m_Contacts As New List(Of String)
    Private m_Codecs As New List(Of Integer)
    Private m_Reason As String = ""
    Private m_SpkVolume As Integer = 125, m_MicVolume As Integer = 125
    Private m_MicBoost, m_AGC, m_EchoCancel, m_DoNotDisturb, m_SpkMute, m_MicMute, m_Forward As Boolean
    Private m_ForwardNumber As String = ""
    Private m_Events As New Queue(Of Action)
    Private WithEvents m_Pump As New Timer With {.Interval = 50}

    ''' <summary>
    ''' This property is only stored in this stub. AxHost.OcxState carries the ActiveX control's
    ''' persisted state and applies it to the control, which does not happen here.
    ''' </summary>
    Public Property OcxState As AxHost.State
    Public Property LicenceKey As String
    Public Property UserAgentSIP As String
    Public Property KeepAliveSeconds As Integer
    Public Property VoiceChangerPitch As Integer = -1

    Public Event OnTryingToRegister As EventHandler
    Public Event OnSuccessToRegister As EventHandler
    Public Event OnFailToRegisterEx(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnFailToRegisterExEvent)
    Public Event OnTryingToReRegister As EventHandler
    Public Event OnSuccessToReRegister As EventHandler
    Public Event OnFailToReRegisterEx(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnFailToReRegisterExEvent)
    Public Event OnTryingToUnRegister As EventHandler
    Public Event OnSuccessToUnRegister As EventHandler
    Public Event OnFailToUnRegister As EventHandler
    Public Event OnIncomingCall(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent)
    Public Event OnIncomingCallRingingStart(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent)
    Public Event OnIncomingCallRingingStop(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent)
    Public Event OnProvisionalResponse(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnProvisionalResponseEvent)
    Public Event OnRedirectionResponse(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnRedirectionResponseEvent)
    Public Event OnRequestFailureResponse(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnRequestFailureResponseEvent)
    Public Event OnServerFailureResponse(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnServerFailureResponseEvent)
    Public Event OnGeneralFailureResponse(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent)
    Public Event OnSuccessToConnect(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent)
    Public Event OnFailToConnect(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent)
    Public Event OnDisconnectCall(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent)
    Public Event OnFailToTransfer(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent)
    Public Event OnDTMFDigit(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnDTMFDigitEvent)
    Public Event OnPlayWaveDone(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnPlayWaveDoneEvent)
    Public Event OnChatContactStatus(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent)
    Public Event OnChatRecvMsgText(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent)
    Public Event OnChatRecvMsgTypingStart(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent)
    Public Event OnChatRecvMsgTypingStop(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent)
    Public Event OnChatSendMsgTextSuccess(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent)
    Public Event OnChatSendMsgTextFail(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent)

    ''' <summary>
    ''' BeginInit and EndInit are empty in this stub, which derives from Control. The real wrapper
    ''' derives from AxHost, whose BeginInit and EndInit bracket the setup of the ActiveX control,
    ''' so here nothing is created or activated.
    ''' </summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then m_Pump.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#Region "Refusals and events"
    Private Function Refuse(ByVal Reason As String) As Boolean
        m_Reason = Reason
        Return False
    End Function

    Public Function GetErrorReason() As String
        Return m_Reason
    End Function

    ''' <summary>Queues an event: it is raised once the current call has returned and messages are pumped.</summary>
    Private Sub Post(ByVal RaiseIt As Action)
        m_Events.Enqueue(RaiseIt)
        m_Pump.Enabled = True
    End Sub

    Private Sub m_Pump_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Pump.Tick
        m_Pump.Enabled = False
        Do While m_Events.Count > 0
            m_Events.Dequeue()()
        Loop
        For n As Integer = 0 To m_Lines.Count - 1
            If m_Lines(n).Playing AndAlso PositionMs(m_Lines(n)) >= m_Lines(n).PlayLength Then
                Dim nLine As Integer = n
                m_Lines(n).Playing = False
                m_Lines(n).PlayOffset = 0
                RaiseEvent OnPlayWaveDone(Me, New _DVaxSIPUserAgentOCXEvents_OnPlayWaveDoneEvent With {.lineNo = nLine})
            End If
        Next
        If m_Events.Count > 0 OrElse m_Lines.Exists(Function(l) l.Playing) Then m_Pump.Enabled = True
    End Sub

    Private Function Line(ByVal LineNo As Integer) As LineState
        If LineNo < 0 OrElse LineNo >= m_Lines.Count OrElse m_Lines(LineNo) Is Nothing Then Return Nothing
        Return m_Lines(LineNo)
    End Function

    ''' <summary>The line, or Nothing with a reason kept when the agent or the line can't take a call.</summary>
    Private Function OpenLineOrRefuse(ByVal LineNo As Integer) As LineState
        If Not m_Init Then
            Refuse("The SIP agent is not initialized.")
        ElseIf LineNo < 0 OrElse LineNo >= m_Lines.Count Then
            Refuse("Line " & LineNo + 1 & " is out of range.")
        ElseIf m_Lines(LineNo) Is Nothing Then
            Refuse("Line " & LineNo + 1 & " is not open.")
        Else
            Return m_Lines(LineNo)
        End If
        Return Nothing
    End Function

    Private Function CallOrRefuse(ByVal LineNo As Integer) As LineState
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l IsNot Nothing AndAlso Not l.Busy Then
            Refuse("Line " & LineNo + 1 & " has no call.")
            Return Nothing
        End If
        Return l
    End Function

    ''' <summary>Frees the line of its call: recording and playing stop.</summary>
    Private Sub FreeLine(ByVal LineNo As Integer)
        Dim l As LineState = m_Lines(LineNo)
        If l.Recording Then StopRecording(LineNo)
        l.Busy = False : l.Hold = False : l.Playing = False : l.Number = ""
    End Sub

    ''' <summary>Ends the call on a line; OnDisconnectCall follows.</summary>
    Private Sub EndCall(ByVal LineNo As Integer)
        FreeLine(LineNo)
        Post(Sub() RaiseEvent OnDisconnectCall(Me, New _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent(LineNo)))
    End Sub
#End Region

#Region "Account and lines"
    Public Function SetLicenceKey(ByVal Key As String) As Boolean
        LicenceKey = Key
        Return True
    End Function

    Public Function GetMyIP() As String
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            If nic.OperationalStatus <> OperationalStatus.Up Then Continue For
            For Each a As UnicastIPAddressInformation In nic.GetIPProperties().UnicastAddresses
                If a.Address.AddressFamily = AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(a.Address) Then Return a.Address.ToString()
            Next
        Next
        Return "127.0.0.1"
    End Function

    ''' <summary>
    ''' ListenIP and ListenPort are only checked here, never bound, unlike the real agent, which
    ''' listens for SIP traffic on them. The login, password, domain and proxy are kept only for
    ''' RegisterToProxy to test for emptiness.
    ''' </summary>
    Public Function Initialize(ByVal ListenIP As String, ByVal ListenPort As Integer, ByVal UserName As String, ByVal Login As String, ByVal LoginPwd As String, ByVal DisplayName As String, ByVal Domain As String, ByVal SIPProxy As String) As Boolean
        If m_Init Then Return Refuse("The SIP agent is already initialized.")
        If ListenIP = "" Then Return Refuse("No IP address to listen on.")
        If ListenPort <= 0 OrElse ListenPort > 65535 Then Return Refuse("Port " & ListenPort & " is not a valid port.")
        m_UserName = UserName : m_Login = Login : m_Password = LoginPwd
        m_DisplayName = DisplayName : m_Domain = Domain : m_Proxy = SIPProxy
        m_Init = True
        Return True
    End Function

    Public Function OpenLine(ByVal LineNo As Integer, ByVal ListenIP As String) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If LineNo < 0 Then Return Refuse("Line " & LineNo + 1 & " is out of range.")
        If ListenIP = "" Then Return Refuse("No IP address to listen on.")
        Do While m_Lines.Count <= LineNo
            m_Lines.Add(Nothing)
        Loop
        If m_Lines(LineNo) IsNot Nothing Then Return Refuse("Line " & LineNo + 1 & " is already open.")
        m_Lines(LineNo) = New LineState With {.ConfListen = True, .ConfSpeak = True}
        Return True
    End Function

    ''' <summary>
    ''' Expire is ignored and no server is asked. Registration succeeds whenever the login, the
    ''' password and a proxy or domain are non-empty, while the real agent's outcome depends on the
    ''' server's answer. The trying event and its outcome are both queued before this returns.
    ''' </summary>
    Public Function RegisterToProxy(ByVal Expire As Integer) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        m_RegisterTried = True
        Post(Sub() RaiseEvent OnTryingToRegister(Me, EventArgs.Empty))
        Dim reason As String = ""
        If m_Login = "" Then reason = "No user name."
        If m_Password = "" Then reason = "No password."
        If m_Proxy = "" AndAlso m_Domain = "" Then reason = "No SIP server."
        m_Registered = (reason = "")
        If m_Registered Then
            Post(Sub() RaiseEvent OnSuccessToRegister(Me, EventArgs.Empty))
        Else
            Post(Sub() RaiseEvent OnFailToRegisterEx(Me, New _DVaxSIPUserAgentOCXEvents_OnFailToRegisterExEvent With {.reasonPhrase = reason}))
        End If
        Return True
    End Function

    Public Sub UnInitialize()
        If m_RegisterTried Then
            Dim wasRegistered As Boolean = m_Registered
            Post(Sub() RaiseEvent OnTryingToUnRegister(Me, EventArgs.Empty))
            If wasRegistered Then
                Post(Sub() RaiseEvent OnSuccessToUnRegister(Me, EventArgs.Empty))
            Else
                Post(Sub() RaiseEvent OnFailToUnRegister(Me, EventArgs.Empty))
            End If
        End If
        m_Init = False : m_Registered = False : m_RegisterTried = False
        m_Lines.Clear()
        m_Ringing.Clear()
        m_Contacts.Clear()
    End Sub

    Public Sub EnableKeepAlive(ByVal Seconds As Integer)
        KeepAliveSeconds = Seconds
    End Sub

    Public Sub SetUserAgentSIP(ByVal Name As String)
        UserAgentSIP = Name
    End Sub

    Public Function IsLineOpen(ByVal LineNo As Integer) As Boolean
        Return Line(LineNo) IsNot Nothing
    End Function

    Public Function IsLineBusy(ByVal LineNo As Integer) As Boolean
        Return Line(LineNo) IsNot Nothing AndAlso m_Lines(LineNo).Busy
    End Function

    Public Function IsLineHold(ByVal LineNo As Integer) As Boolean
        Return IsLineBusy(LineNo) AndAlso m_Lines(LineNo).Hold
    End Function
#End Region

#Region "Calls"
    ''' <summary>
    ''' InputDevice and OutputDevice are ignored here, and the fixed 180 Ringing is posted whatever
    ''' the number is. The real agent reports the far end's actual responses instead.
    ''' </summary>
    Public Function DialCall(ByVal LineNo As Integer, ByVal Number As String, ByVal InputDevice As Integer, ByVal OutputDevice As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If l.Busy Then Return Refuse("Line " & LineNo + 1 & " is busy.")
        If Trim(Number) = "" Then Return Refuse("No number to dial.")
        l.Busy = True : l.Hold = False : l.Number = Number : l.RemoteDigits = ""
        Post(Sub() RaiseEvent OnProvisionalResponse(Me, New _DVaxSIPUserAgentOCXEvents_OnProvisionalResponseEvent With {.lineNo = LineNo, .statusCode = 180, .reasonPhrase = "Ringing"}))
        Post(Sub() If l.Busy Then RaiseEvent OnSuccessToConnect(Me, New _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent With {.lineNo = LineNo}))
        Return True
    End Function

    ''' <summary>Our own hang-up: the line is freed and no event follows (OnDisconnectCall is the far end's).</summary>
    Public Function Disconnect(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If l.Busy Then FreeLine(LineNo)
        Return True
    End Function

    Public Function AcceptCall(ByVal LineNo As Integer, ByVal CallId As String, ByVal InputDevice As Integer, ByVal OutputDevice As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If Not m_Ringing.ContainsKey(CallId) Then Return Refuse("Call id " & CallId & " is unknown.")
        If l.Busy Then Return Refuse("Line " & LineNo + 1 & " is busy.")
        l.Busy = True : l.Hold = False : l.Number = m_Ringing(CallId)(0) : l.RemoteDigits = ""
        m_Ringing.Remove(CallId)
        Post(Sub() RaiseEvent OnIncomingCallRingingStop(Me, New _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent With {.callId = CallId}))
        Post(Sub() RaiseEvent OnSuccessToConnect(Me, New _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent With {.lineNo = LineNo}))
        Return True
    End Function

    Public Function RejectCall(ByVal CallId As String) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If Not m_Ringing.ContainsKey(CallId) Then Return Refuse("Call id " & CallId & " is unknown.")
        m_Ringing.Remove(CallId)
        Post(Sub() RaiseEvent OnIncomingCallRingingStop(Me, New _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent With {.callId = CallId}))
        Return True
    End Function

    Public Function HoldLine(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = CallOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.Hold = True
        Return True
    End Function

    Public Function UnHoldLine(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = CallOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.Hold = False
        Return True
    End Function

    ''' <summary>Blind transfer: the far end is sent on to Number and the line is freed.</summary>
    Public Function TransferCallEx(ByVal LineNo As Integer, ByVal Number As String) As Boolean
        Dim l As LineState = CallOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If Trim(Number) = "" Then Return Refuse("No number to transfer to.")
        l.TransferredTo = Number
        EndCall(LineNo)
        Return True
    End Function

    ''' <summary>Joins the far ends of two calls to each other: both lines leave this phone.</summary>
    Public Function JoinTwoLine(ByVal LineNoA As Integer, ByVal LineNoB As Integer) As Boolean
        If LineNoA = LineNoB Then Return Refuse("A line can't be joined to itself.")
        If CallOrRefuse(LineNoA) Is Nothing OrElse CallOrRefuse(LineNoB) Is Nothing Then Return False
        EndCall(LineNoA)
        EndCall(LineNoB)
        Return True
    End Function

    Public Function DigitDTMF(ByVal LineNo As Integer, ByVal Digit As String) As Boolean
        Dim l As LineState = CallOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.RemoteDigits &= Digit
        Return True
    End Function

    Public Sub EnableForceInbandDTMF(ByVal LineNo As Integer)
        If Line(LineNo) IsNot Nothing Then m_Lines(LineNo).ForceInbandDTMF = True
    End Sub

    Public Sub DisableForceInbandDTMF(ByVal LineNo As Integer)
        If Line(LineNo) IsNot Nothing Then m_Lines(LineNo).ForceInbandDTMF = False
    End Sub

    Public Function IsForceInbandDTMF(ByVal LineNo As Integer) As Boolean
        Return Line(LineNo) IsNot Nothing AndAlso m_Lines(LineNo).ForceInbandDTMF
    End Function

    Public Function ForwardCall(ByVal Enable As Boolean, ByVal Number As String) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If Enable AndAlso Trim(Number) = "" Then Return Refuse("No number to forward to.")
        m_Forward = Enable : m_ForwardNumber = Number
        Return True
    End Function

    Public Function IsForwarding() As Boolean
        Return m_Forward
    End Function

    Public Sub EnableDonotDisturb()
        m_DoNotDisturb = True
    End Sub

    Public Sub DisableDonotDisturb()
        m_DoNotDisturb = False
    End Sub
#End Region

#Region "Conference and per-line audio"
    Public Function ConfAllowLine(ByVal LineNo As Integer, ByVal Listen As Boolean, ByVal Speak As Boolean) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.ConfListen = Listen : l.ConfSpeak = Speak
        Return True
    End Function

    Public Function IsConfAllowed(ByVal LineNo As Integer, ByVal Speak As Boolean) As Boolean
        If Line(LineNo) Is Nothing Then Return False
        Return If(Speak, m_Lines(LineNo).ConfSpeak, m_Lines(LineNo).ConfListen)
    End Function

    Public Function MuteLineSPK(ByVal LineNo As Integer, ByVal Mute As Boolean) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.MuteSpk = Mute
        Return True
    End Function

    Public Function MuteLineMIC(ByVal LineNo As Integer, ByVal Mute As Boolean) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.MuteMic = Mute
        Return True
    End Function

    Public Function IsLineMuted(ByVal LineNo As Integer, ByVal Mic As Boolean) As Boolean
        If Line(LineNo) Is Nothing Then Return False
        Return If(Mic, m_Lines(LineNo).MuteMic, m_Lines(LineNo).MuteSpk)
    End Function
#End Region

#Region "Recording and playing"
    ''' <summary>
    ''' RecordVoice and RecordCompress are ignored in this stub and only the start time is kept. A
    ''' saved recording's length therefore follows the clock, not any captured sound.
    ''' </summary>
    Public Function StartRecording(ByVal LineNo As Integer, ByVal RecordVoice As Integer, ByVal RecordCompress As Boolean) As Boolean
        Dim l As LineState = CallOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If Not l.Recording Then
            l.Recording = True : l.HasRecording = True : l.RecStart = Date.Now
        End If
        Return True
    End Function

    Public Function StopRecording(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If l.Recording Then
            l.Recording = False : l.RecStop = Date.Now
        End If
        Return True
    End Function

    Public Function IsRecording(ByVal LineNo As Integer) As Boolean
        Return Line(LineNo) IsNot Nothing AndAlso m_Lines(LineNo).Recording
    End Function

    ''' <summary>
    ''' Writes what the line recorded as an 8 kHz 16-bit mono wave file. There is no microphone
    ''' here, so it holds silence as long as the recording ran.
    ''' </summary>
    Public Function SaveRecordingToWaveFile(ByVal LineNo As Integer, ByVal FileName As String) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If Not l.HasRecording Then Return Refuse("Line " & LineNo + 1 & " has nothing recorded.")
        Dim dataSize As Integer = CInt((If(l.Recording, Date.Now, l.RecStop) - l.RecStart).TotalMilliseconds) * 16
        Try
            Using w As New BinaryWriter(File.Create(FileName))
                w.Write(Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + dataSize)
                w.Write(Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16)
                w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000) : w.Write(CShort(2)) : w.Write(CShort(16))
                w.Write(Encoding.ASCII.GetBytes("data")) : w.Write(dataSize)
                w.Write(New Byte(dataSize - 1) {})
            End Using
        Catch ex As Exception
            Return Refuse(ex.Message)
        End Try
        Return True
    End Function

    Public Function ResetRecordingBuffer(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.HasRecording = l.Recording
        l.RecStart = Date.Now
        Return True
    End Function

    ''' <summary>Opens a wave file for playing into the line's call; its length comes from the file's header.</summary>
    Public Function PlayWaveOpen(ByVal LineNo As Integer, ByVal FileName As String) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        Try
            Using r As New BinaryReader(File.OpenRead(FileName))
                If Encoding.ASCII.GetString(r.ReadBytes(4)) <> "RIFF" Then Return Refuse(FileName & " is not a wave file.")
                r.ReadBytes(8)
                Dim byteRate As Integer = 0
                Do
                    Dim chunk As String = Encoding.ASCII.GetString(r.ReadBytes(4))
                    Dim size As Integer = r.ReadInt32()
                    If chunk = "fmt " Then
                        r.ReadBytes(8) : byteRate = r.ReadInt32() : r.ReadBytes(size - 12)
                    ElseIf chunk = "data" Then
                        If byteRate = 0 Then Exit Do
                        l.PlayLength = CInt(CLng(size) * 1000 \ byteRate)
                        l.PlayFile = FileName : l.PlayOffset = 0 : l.Playing = False
                        Return True
                    Else
                        r.ReadBytes(size)
                    End If
                Loop
            End Using
        Catch ex As Exception
            Return Refuse(ex.Message)
        End Try
        Return Refuse(FileName & " is not a wave file.")
    End Function

    Public Function PlayWaveStart(ByVal LineNo As Integer, ByVal Listen As Boolean) As Boolean
        Dim l As LineState = CallOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If l.PlayFile = "" Then Return Refuse("No wave file is open on line " & LineNo + 1 & ".")
        If Not l.Playing Then
            l.Playing = True : l.Listen = Listen : l.PlayStarted = Date.Now
            m_Pump.Enabled = True
        End If
        Return True
    End Function

    Public Function PlayWavePause(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If l.Playing Then
            l.PlayOffset = PositionMs(l) : l.Playing = False
        End If
        Return True
    End Function

    Public Function PlayWaveStop(ByVal LineNo As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        l.Playing = False : l.PlayOffset = 0
        Return True
    End Function

    ''' <summary>Moves the play position, in seconds, kept within the file.</summary>
    Public Function PlayWaveSkipTo(ByVal LineNo As Integer, ByVal Position As Integer) As Boolean
        Dim l As LineState = OpenLineOrRefuse(LineNo)
        If l Is Nothing Then Return False
        If l.PlayFile = "" Then Return Refuse("No wave file is open on line " & LineNo + 1 & ".")
        l.PlayOffset = Math.Max(0, Math.Min(Position * 1000, l.PlayLength))
        l.PlayStarted = Date.Now
        Return True
    End Function

    ''' <summary>The play position in whole seconds.</summary>
    Public Function PlayWavePosition(ByVal LineNo As Integer) As Integer
        Dim l As LineState = Line(LineNo)
        If l Is Nothing Then Return 0
        Return PositionMs(l) \ 1000
    End Function

    Private Function PositionMs(ByVal l As LineState) As Integer
        If Not l.Playing Then Return l.PlayOffset
        Return Math.Min(l.PlayLength, l.PlayOffset + CInt((Date.Now - l.PlayStarted).TotalMilliseconds))
    End Function

    Public Function IsWaveFilePlaying(ByVal LineNo As Integer) As Boolean
        Return Line(LineNo) IsNot Nothing AndAlso m_Lines(LineNo).Playing
    End Function
#End Region

#Region "Sound devices, volumes and codecs"
    Public Function GetAudioInDevTotal() As Integer
        Return 0
    End Function

    Public Function GetAudioOutDevTotal() As Integer
        Return 0
    End Function

    Public Function GetAudioInDevName(ByVal DeviceId As Integer) As String
        Return ""
    End Function

    Public Function GetAudioOutDevName(ByVal DeviceId As Integer) As String
        Return ""
    End Function

    Public Function GetSpkSoundLevel() As Integer
        Return 0
    End Function

    Public Function GetMicSoundLevel() As Integer
        Return 0
    End Function

    Public Function GetSpkVolume() As Integer
        Return m_SpkVolume
    End Function

    Public Function GetMicVolume() As Integer
        Return m_MicVolume
    End Function

    Public Function SetSpkVolume(ByVal Volume As Integer) As Boolean
        If Volume < 0 OrElse Volume > 255 Then Return Refuse("Volume " & Volume & " is out of range.")
        m_SpkVolume = Volume
        Return True
    End Function

    Public Function SetMicVolume(ByVal Volume As Integer) As Boolean
        If Volume < 0 OrElse Volume > 255 Then Return Refuse("Volume " & Volume & " is out of range.")
        m_MicVolume = Volume
        Return True
    End Function

    Public Sub MuteSpk(ByVal Mute As Boolean)
        m_SpkMute = Mute
    End Sub

    Public Sub MuteMic(ByVal Mute As Boolean)
        m_MicMute = Mute
    End Sub

    Public Function IsSpkMuted() As Boolean
        Return m_SpkMute
    End Function

    Public Function IsMicMuted() As Boolean
        Return m_MicMute
    End Function

    Public Sub EnableMicBoost()
        m_MicBoost = True
    End Sub

    Public Sub DisableMicBoost()
        m_MicBoost = False
    End Sub

    Public Function IsMicBoostEnable() As Boolean
        Return m_MicBoost
    End Function

    Public Sub EnableAGC()
        m_AGC = True
    End Sub

    Public Sub DisableAGC()
        m_AGC = False
    End Sub

    Public Function IsAGCEnable() As Boolean
        Return m_AGC
    End Function

    Public Sub EnableEchoNoiseCancellation()
        m_EchoCancel = True
    End Sub

    Public Sub DisableEchoNoiseCancellation()
        m_EchoCancel = False
    End Sub

    Public Function IsEchoNoiseCancellationEnable() As Boolean
        Return m_EchoCancel
    End Function

    Public Sub VoiceChanger(ByVal Pitch As Integer)
        VoiceChangerPitch = Pitch
    End Sub

    Public Sub SelectVoiceCodec(ByVal CodecId As Integer)
        If Not m_Codecs.Contains(CodecId) Then m_Codecs.Add(CodecId)
    End Sub

    Public Sub DeselectVoiceCodec(ByVal CodecId As Integer)
        m_Codecs.Remove(CodecId)
    End Sub

    Public Sub DeselectAllVoiceCodec()
        m_Codecs.Clear()
    End Sub

    Public Function IsVoiceCodecSelected(ByVal CodecId As Integer) As Boolean
        Return m_Codecs.Contains(CodecId)
    End Function
#End Region

#Region "Chat"
    Public Function ChatAddContact(ByVal UserName As String) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If Trim(UserName) = "" Then Return Refuse("No contact name.")
        If m_Contacts.Contains(UserName) Then Return Refuse(UserName & " is already a contact.")
        m_Contacts.Add(UserName)
        Return True
    End Function

    Public Function ChatRemoveContact(ByVal UserName As String) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If Not m_Contacts.Remove(UserName) Then Return Refuse(UserName & " is not a contact.")
        Return True
    End Function

    Public Function ChatSetMyStatus(ByVal StatusId As Integer) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If StatusId < 0 OrElse StatusId > 4 Then Return Refuse("Status " & StatusId & " is unknown.")
        MyChatStatus = StatusId
        Return True
    End Function

    Public Property MyChatStatus As Integer

    ''' <summary>
    ''' MsgType and MsgFormat are ignored and nothing is sent. Success or failure follows only
    ''' whether the last RegisterToProxy succeeded, unlike the real agent, where delivery to the
    ''' contact decides.
    ''' </summary>
    Public Function ChatSendMessageText(ByVal UserName As String, ByVal MsgText As String, ByVal MsgType As Integer, ByVal MsgFormat As Integer) As Boolean
        If Not m_Init Then Return Refuse("The SIP agent is not initialized.")
        If Trim(UserName) = "" Then Return Refuse("No one to send to.")
        If m_Registered Then
            Post(Sub() RaiseEvent OnChatSendMsgTextSuccess(Me, New _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent With {.userName = UserName}))
        Else
            Post(Sub() RaiseEvent OnChatSendMsgTextFail(Me, New _DVaxSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent With {.userName = UserName}))
        End If
        Return True
    End Function
#End Region

#Region "The far end, for tests and tries"
    ''' <summary>
    ''' A call comes in. Refused while do-not-disturb is on, sent on while forwarding is on;
    ''' otherwise OnIncomingCall then OnIncomingCallRingingStart. Returns whether it rings here.
    ''' </summary>
    Public Function RemoteIncomingCall(ByVal CallId As String, ByVal UserName As String, ByVal DisplayName As String) As Boolean
        If Not m_Init OrElse m_DoNotDisturb OrElse m_Forward OrElse m_Ringing.ContainsKey(CallId) Then Return False
        m_Ringing.Add(CallId, {UserName, DisplayName})
        Post(Sub() RaiseEvent OnIncomingCall(Me, New _DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent With {.callId = CallId, .userName = UserName, .displayName = DisplayName}))
        Post(Sub() RaiseEvent OnIncomingCallRingingStart(Me, New _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent With {.callId = CallId}))
        Return True
    End Function

    Public Sub RemoteHangUp(ByVal LineNo As Integer)
        If IsLineBusy(LineNo) Then EndCall(LineNo)
    End Sub

    ''' <summary>The caller gives up a call that is still ringing: OnIncomingCallRingingStop.</summary>
    Public Sub RemoteCancelCall(ByVal CallId As String)
        If m_Ringing.Remove(CallId) Then Post(Sub() RaiseEvent OnIncomingCallRingingStop(Me, New _DVaxSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent With {.callId = CallId}))
    End Sub

    ''' <summary>A SIP response from the far end; 300 and above end the call attempt.</summary>
    Public Sub RemoteResponse(ByVal LineNo As Integer, ByVal StatusCode As Integer, ByVal ReasonPhrase As String)
        If Line(LineNo) Is Nothing Then Exit Sub
        Select Case StatusCode \ 100
            Case 1
                Post(Sub() RaiseEvent OnProvisionalResponse(Me, New _DVaxSIPUserAgentOCXEvents_OnProvisionalResponseEvent With {.lineNo = LineNo, .statusCode = StatusCode, .reasonPhrase = ReasonPhrase}))
            Case 3
                Post(Sub() RaiseEvent OnRedirectionResponse(Me, New _DVaxSIPUserAgentOCXEvents_OnRedirectionResponseEvent With {.lineNo = LineNo, .statusCode = StatusCode, .reasonPhrase = ReasonPhrase}))
            Case 4
                Post(Sub() RaiseEvent OnRequestFailureResponse(Me, New _DVaxSIPUserAgentOCXEvents_OnRequestFailureResponseEvent With {.lineNo = LineNo, .statusCode = StatusCode, .reasonPhrase = ReasonPhrase}))
            Case 5
                Post(Sub() RaiseEvent OnServerFailureResponse(Me, New _DVaxSIPUserAgentOCXEvents_OnServerFailureResponseEvent With {.lineNo = LineNo, .statusCode = StatusCode, .reasonPhrase = ReasonPhrase}))
            Case 6
                Post(Sub() RaiseEvent OnGeneralFailureResponse(Me, New _DVaxSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent With {.lineNo = LineNo, .statusCode = StatusCode, .reasonPhrase = ReasonPhrase}))
        End Select
        If StatusCode >= 300 AndAlso m_Lines(LineNo).Busy Then
            FreeLine(LineNo)
            Post(Sub() RaiseEvent OnFailToConnect(Me, New _DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent With {.lineNo = LineNo}))
        End If
    End Sub

    Public Sub RemoteDigit(ByVal LineNo As Integer, ByVal Digit As String)
        If IsLineBusy(LineNo) Then Post(Sub() RaiseEvent OnDTMFDigit(Me, New _DVaxSIPUserAgentOCXEvents_OnDTMFDigitEvent With {.lineNo = LineNo, .digit = Digit}))
    End Sub

    ''' <summary>The digits this phone sent on the line's call.</summary>
    Public Function RemoteDigits(ByVal LineNo As Integer) As String
        Return If(Line(LineNo) Is Nothing, "", m_Lines(LineNo).RemoteDigits)
    End Function

    ''' <summary>Where the line's last call was transferred to.</summary>
    Public Function RemoteTransferredTo(ByVal LineNo As Integer) As String
        Return If(Line(LineNo) Is Nothing, "", m_Lines(LineNo).TransferredTo)
    End Function

    ''' <summary>The number or caller of the line's call.</summary>
    Public Function RemoteNumber(ByVal LineNo As Integer) As String
        Return If(Line(LineNo) Is Nothing, "", m_Lines(LineNo).Number)
    End Function

    Public Sub RemoteChatMessage(ByVal UserName As String, ByVal MsgText As String)
        Post(Sub() RaiseEvent OnChatRecvMsgText(Me, New _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent With {.userName = UserName, .msgText = MsgText}))
    End Sub

    Public Sub RemoteChatTyping(ByVal UserName As String, ByVal Typing As Boolean)
        If Typing Then
            Post(Sub() RaiseEvent OnChatRecvMsgTypingStart(Me, New _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent With {.userName = UserName}))
        Else
            Post(Sub() RaiseEvent OnChatRecvMsgTypingStop(Me, New _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent With {.userName = UserName}))
        End If
    End Sub

    Public Sub RemoteChatStatus(ByVal UserName As String, ByVal StatusId As Integer)
        Post(Sub() RaiseEvent OnChatContactStatus(Me, New _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent With {.userName = UserName, .statusId = StatusId}))
    End Sub
#End Region

End Class
