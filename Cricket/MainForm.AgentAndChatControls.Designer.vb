Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents BtnResetRecordingBuffer As System.Windows.Forms.Button
    Public WithEvents TimerTick As System.Windows.Forms.Timer
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents CheckG711U As System.Windows.Forms.CheckBox
    Friend WithEvents SliderMicVol As System.Windows.Forms.TrackBar
    Private WithEvents MicProgBar As System.Windows.Forms.ProgressBar
    Private WithEvents SpkProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SliderSpkVol As System.Windows.Forms.TrackBar
    Public WithEvents CheckCaptureSoundDevice As System.Windows.Forms.CheckBox
    Public WithEvents EditTotalLine As System.Windows.Forms.TextBox
    Public WithEvents CheckForceInbandDTMF As System.Windows.Forms.CheckBox
    Public WithEvents ComboConsultLineB As System.Windows.Forms.ComboBox
    Public WithEvents ComboConsultLineA As System.Windows.Forms.ComboBox
    Public WithEvents CheckG729 As System.Windows.Forms.CheckBox
    Friend WithEvents VaxSIPUserAgentOCX As AxVAXSIPUSERAGENTOCXLib.AxVaxSIPUserAgentOCX
    Public WithEvents Frame15 As System.Windows.Forms.GroupBox
    Public WithEvents ComboMyChatStatus As System.Windows.Forms.ComboBox
    Public WithEvents BtnAddChatContact As System.Windows.Forms.Button
    Public WithEvents BtnRemoveChatContact As System.Windows.Forms.Button
    Public WithEvents EditChatContact As System.Windows.Forms.TextBox
    Public WithEvents ListChatContact As System.Windows.Forms.ListBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Frame14 As System.Windows.Forms.GroupBox
    Public WithEvents EditSendChatMsg As System.Windows.Forms.TextBox
    Public WithEvents EditSendChatUserName As System.Windows.Forms.TextBox
    Public WithEvents BtnSendChatMsg As System.Windows.Forms.Button
    Public WithEvents ListChatMsg As System.Windows.Forms.ListBox
    Public WithEvents LabelChatTyping As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents CheckMuteLineMIC As System.Windows.Forms.CheckBox
    Public WithEvents CheckMuteLineSPK As System.Windows.Forms.CheckBox
    Public WithEvents Frame16 As System.Windows.Forms.GroupBox
    Public WithEvents CheckAllowSpeakConf As System.Windows.Forms.CheckBox
End Class
