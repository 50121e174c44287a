Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Runtime.InteropServices
Imports System.Threading
Imports AxVAXSIPUSERAGENTOCXLib

''' <summary>
''' Runs each test on one thread, where the programs' forms live (My.Forms keeps its default
''' instances per thread), from the run folder that dev.sh makes and names in DEV_RUN_FOLDER.
''' Message boxes are answered with Answer and their texts kept in Boxes, so no test waits on one.
''' </summary>
Module UI
    Public Boxes As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private WithEvents BoxCloser As Windows.Forms.Timer

    Sub New()
        Environment.CurrentDirectory = Environment.GetEnvironmentVariable("DEV_RUN_FOLDER")
        Dim t As New Thread(Sub()
                                BoxCloser = New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                For Each a In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    Sub Run(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Boxes.Clear()
                         Answer = DialogResult.OK
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("The test did not end.")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub BoxCloser_Tick(sender As Object, e As EventArgs) Handles BoxCloser.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" Then Continue For
            Boxes.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.DialogResult = Answer
        Next
    End Sub

    Sub Pump(ByVal ms As Integer)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Pumps messages until the condition holds; fails after the timeout.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal what As String, Optional ByVal ms As Integer = 6000)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do Until condition()
            If Date.Now > until Then Throw New Xunit.Sdk.XunitException("Timed out waiting for " & what)
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises a control's protected event, as a user's click or scroll would.</summary>
    Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Function IsOpen(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T).Any(Function(f) f.Visible)
    End Function

    Function FileText(ByVal path As String) As String
        Return If(File.Exists(path), File.ReadAllText(path), "")
    End Function

    <DllImport("libwinmm.so")>
    Private Function PlayingSound() As IntPtr
    End Function

    ''' <summary>The sound the winmm stand-in was last asked to play, or Nothing once stopped.</summary>
    Function Playing() As String
        Return Marshal.PtrToStringAnsi(PlayingSound())
    End Function
End Module

''' <summary>
''' Starts the dialer as its Sub Main does, on a tree of C:\powerdialer holding only the given
''' settings, and drives it through its own controls.
''' </summary>
Module Dialer
    Public ReadOnly Account As String = String.Join(vbLf, "[System]", "cusNumber=AB1234abcdefgh", "Displayname=5559876543",
        "AuthLogin=abcdefgh", "Login=abcdefgh", "Password=AB1234ABCDEFGH1234", "PasswordExt=1234",
        "SipProxy=1234.melvenia.com", "OutBoundProxy=1234.melvenia.com") & vbLf

    ''' <summary>
    ''' Closes what is open, empties the tree (the links dev.sh made stay, the files they name go)
    ''' and writes the files given as name, text.
    ''' </summary>
    Sub Reset(ByVal ParamArray files() As String)
        CloseAll()
        For Each folder In Directory.GetDirectories("C:/powerdialer")
            For Each name In Directory.GetFiles(folder)
                If Not File.GetAttributes(name).HasFlag(FileAttributes.ReparsePoint) Then File.Delete(name)
            Next
        Next
        File.Delete("c:\powerdialer\bin\clickdialer.ini")
        File.Delete("C:\Powerdialer\smsmessages\smsmessages.csv")
        For n As Integer = 0 To files.Length - 1 Step 2
            File.WriteAllText("C:/powerdialer/" & files(n), files(n + 1))
        Next
        Clipboard.Clear()
    End Sub

    ''' <summary>Closes the programs' windows, as a user would; the phone list only hides.</summary>
    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        WaitFor(Function() Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible), "the windows to close")
    End Sub

    ''' <summary>Closes the dialer and starts it again on the same files.</summary>
    Function Restart() As Cricket.MainForm
        CloseAll()
        Return Start()
    End Function

    ''' <summary>Shows MainForm and waits until its start-up timers have run.</summary>
    Function Start() As Cricket.MainForm
        Dim f = Cricket.My.MyProject.Forms.MainForm
        f.Show()
        WaitFor(Function() Not f.FirstStart.Enabled AndAlso Not f.StartUpTimer.Enabled, "the start-up timers", 8000)
        Return f
    End Function

    ''' <summary>Starts with the account saved (and more settings lines) and waits until both lines are free.</summary>
    Function StartOnline(ByVal ParamArray moreSettings() As String) As Cricket.MainForm
        Return StartWith(Account & String.Join(vbLf, moreSettings) & vbLf)
    End Function

    Function StartWith(ByVal settings As String) As Cricket.MainForm
        Reset("bin/clickdialer.ini", settings)
        Dim f = Start()
        WaitFor(Function() f.cidLine1.Text = "Line-1 : FREE" AndAlso f.cidLine2.Text = "Line-2 : FREE" AndAlso Logged(f, "Success to register."), "the lines")
        Return f
    End Function

    Function Agent(ByVal f As Cricket.MainForm) As AxVaxSIPUserAgentOCX
        Return f.VaxSIPUserAgentOCX
    End Function

    Function Logged(ByVal f As Cricket.MainForm, ByVal entry As String) As Boolean
        Return f.ListStatusLog.Items.Contains(entry)
    End Function

    ''' <summary>Dials from the dial box and waits until the call is up on line 1.</summary>
    Sub Connect(ByVal f As Cricket.MainForm, ByVal number As String)
        f.EditPhoneNo.Text = number
        f.BtnDial.PerformClick()
        WaitFor(Function() f.cidLine1.Text = "Line-1 : BUSY", "the call on line 1")
    End Sub

    ''' <summary>An incoming call from the far end; its events are raised together, so both have run once the dialer lists it.</summary>
    Sub Ring(ByVal f As Cricket.MainForm, ByVal callId As String, ByVal userName As String, ByVal displayName As String)
        Assert.True(Agent(f).RemoteIncomingCall(callId, userName, displayName))
        WaitFor(Function() f.ListIncomingCallIds.Items.Contains(callId), "the incoming call")
    End Sub

    ''' <summary>The rows of the month's call log and of the day's.</summary>
    Function Rows(ByVal f As Cricket.MainForm) As String()()
        Dim month = FileText("C:/powerdialer/logs/" & f.dateTxT.Text & "calllog.csv")
        Assert.Equal(month, FileText("C:/powerdialer/logs/" & f.dateTxT.Text & f.dayTxT.Text & "calllog.csv"))
        Return month.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(r) r.Split(","c)).ToArray()
    End Function

    Function Ini(ByVal file As String, ByVal key As String) As String
        Return Cricket.Module2.ReadINI("System", key, "C:\powerdialer\" & file)
    End Function
End Module
