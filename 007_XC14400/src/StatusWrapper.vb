' Static wrappers over VBTools.Status, each passing a fixed code. Start first sends code -3 with
' an empty message, then writes sMsg as Message does.
Imports System
Public Class StatusWrapper

    Public Shared Sub Start(ByVal sMsg As String)
        VBTools.Status(-3, 0, "", 0)
        Message(sMsg)
    End Sub

    Public Shared Sub Message(ByVal sMsg As String, Optional ByVal RecordToLog As Boolean = False)

        ' RecordToLog selects 3 rather than 2 as the last argument, and StandardStop makes the
        ' same choice.
        VBTools.Status(-4, 0, sMsg, CShort(IIf(RecordToLog, 3S, 2S)))
    End Sub


    Public Shared Sub StandardStop(ByVal sMsg As String, Optional ByVal RecordToLog As Boolean = False)
        VBTools.Status(-2, 0, sMsg, CShort(IIf(RecordToLog, 3S, 2S)))

    End Sub


    Public Shared Sub StopNoPrompt()
        VBTools.Status(-6, 0, "", 0)

    End Sub

    Public Shared Sub SetBottomBar(ByVal sMessage As String)
        VBTools.SetStatusBarText(sMessage, "")
    End Sub

End Class
