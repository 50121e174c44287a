Imports System.Runtime.InteropServices
Imports AxVAXSIPUSERAGENTOCXLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing this container disposes every component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' This value needs Integer because it is above the Short maximum of 32767. The Short flags
    ''' below widen when combined with Or. For example, SND_FILENAME Or SND_ASYNC Or SND_LOOP =
    ''' &amp;H20000 + &amp;H1 + &amp;H8 = &amp;H20009 (131081), which is what reaches dwFlags.
    ''' </summary>
    Private Const SND_FILENAME As Integer = &H20000
    ''' <summary>
    ''' A looping sound keeps playing until PlaySound is called with Nothing as the name or another
    ''' sound replaces it. PlaySound only accepts this flag together with SND_ASYNC; without it the
    ''' call does not loop.
    ''' </summary>
    Private Const SND_LOOP As Short = &H8
    ''' <summary>
    ''' The call returns at once and playback continues in the background. Without it the UI thread
    ''' is blocked until the file ends.
    ''' </summary>
    Private Const SND_ASYNC As Short = &H1
    ''' <summary>
    ''' If the file is missing or unreadable, PlaySound returns False silently instead of playing
    ''' the system default sound.
    ''' </summary>
    Private Const SND_NODEFAULT As Short = &H2

    ''' <summary>
    ''' Win32 PlaySound. A Declare with no Ansi, Unicode or Auto keyword marshals strings as ANSI,
    ''' so a path with characters outside the system code page may not be found. hModule is only
    ''' read for resource sounds, so pass 0 when playing a file. Passing Nothing as the name stops
    ''' the sound now playing, and any new call also cuts off the previous sound. It returns False
    ''' when the sound could not be played. The name goes as a plain ANSI pointer, so that Nothing
    ''' arrives as a null name under Mono too, whose Declare string marshalling fails on Nothing.
    ''' </summary>
    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpszName As String, ByVal hModule As Int32, ByVal dwFlags As Int32) As Boolean


    'Members declaration
    Private m_nTotalLine As Integer

    Private m_bPlayDialTone As Boolean


    ''' <summary>
    ''' These arrays hold one flag per line and are Nothing until they are ReDim'd, so indexing them
    ''' first throws NullReferenceException. VB array bounds are inclusive and zero-based: ReDim
    ''' a(4) gives 5 entries. A count of N lines therefore needs an upper bound of N - 1, and all
    ''' six arrays must be sized the same so one index is valid in each.
    ''' </summary>
    Private m_arrayMuteLineSPK() As Boolean
    Private m_arrayMuteLineMIC() As Boolean
    Private m_arrayAllowListenConf() As Boolean
    Private m_arrayAllowSpeakConf() As Boolean
    Private m_arrayListenLeftSpk() As Boolean
    Private m_arrayListenRightSpk() As Boolean
    Private callerName As String
    Private ringCallerName As String = ""
    Private callDirection As String
    Private callLogMode As String
    Private wpam As Integer


End Class
