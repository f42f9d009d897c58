' Wraps the Solomon.Kernel Status call so that a process is opened with Start, given text with
' Message or MessageLogOnly, and closed with StandardStop or StopNoPrompt. The _InProcess flag
' ties these together: the stop methods do nothing unless Start ran or InProcess was set true, and
' each stop clears the flag. Start, Message, MessageLogOnly and a guarded StandardStop record
' their text in _LastMessage.
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Solomon.Kernel

Public Class StatusWrapperClass

    Private _InProcess As Boolean = False   'We only want to stop a process that was started
    Private _LastMessage As String

    Public Sub Start(ByVal sMsg As String)
        Status(-3, 0, "", 0)
        Message(sMsg)
        _LastMessage = sMsg
        _InProcess = True
    End Sub

    Public Sub Message(ByVal sMsg As String, Optional ByVal RecordToLog As Boolean = False)
        Status(-4, 0, sMsg, IIf(RecordToLog, 3S, 2S))
        _LastMessage = sMsg
    End Sub

    Public Sub MessageLogOnly(ByVal sMsg As String)
        Status(-4, 0, sMsg, 1)    'Log Only
        _LastMessage = sMsg
    End Sub

    Public Sub StandardStop(ByVal sMsg As String, Optional ByVal RecordToLog As Boolean = False)
        If _InProcess = True Then
            Status(-2, 0, sMsg, IIf(RecordToLog, 3S, 2S))
            _InProcess = False
            _LastMessage = sMsg
        End If
    End Sub

    Public Sub StopNoPrompt()
        If _InProcess = True Then
            Status(-6, 0, "", 0)
            _InProcess = False
        End If
    End Sub

    ''' <summary>
    ''' Shared, so it needs no instance and leaves _InProcess and _LastMessage untouched.
    ''' </summary>
    Public Shared Sub SetBottomBar(ByVal sMessage As String)
        SetStatusBarText(sMessage, "")
    End Sub

    Public Property InProcess() As Boolean
        Get
            InProcess = _InProcess
        End Get
        Set(ByVal Value As Boolean)
            _InProcess = Value
        End Set
    End Property

    Public Property LastMessage() As String
        Get
            LastMessage = _LastMessage
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

End Class
