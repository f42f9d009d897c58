' Stand-in for the host ERP's object model, through which a screen drives another host screen
' unattended (StartAppAndAutomate). The screens it starts are in HostScreens.vb.
Namespace Microsoft.Dynamics.SL.ObjectModel

    Public Enum sivRecordFound
        sivRecordNotFound = 0
        sivRecordFound = 1
    End Enum

    Public Class SWIMAPI
        Public Enum sivMessageType
            Information = 1
            Question = 3
            [Error] = 4
            Warning = 5
            Fatal = 6
        End Enum

        Public Enum sivMessageResponse
            OK = 1
            CANCEL = 2
            YES = 6
            NO = 7
        End Enum
    End Class

    ''' <summary>A host screen started for automation; its controls are set and read by name.</summary>
    Public Class SIVApplication
        Public Event Message As MessageEventHandler
        Public Property Visible As Boolean = True

        Public Overridable Function Controls(name As String) As SIVControl
            Throw New NotImplementedException()
        End Function

        Public Overridable Function First(level As String) As sivRecordFound
            Throw New NotImplementedException()
        End Function

        Public Overridable Function [Next](level As String) As sivRecordFound
            Throw New NotImplementedException()
        End Function

        Public Overridable Sub Quit()
        End Sub
    End Class

    Public Class SIVControl
        Public Overridable Property Value As Object
        Public Overridable Function Properties(name As String) As SIVProperty
            Throw New NotImplementedException()
        End Function
    End Class

    Public Class SIVProperty
        Public Property Value As Object
    End Class

    Public Module Automation
        ''' <summary>Starts a host screen for automation.</summary>
        Public Function StartAppAndAutomate(exe As String, ByRef solErr As Short, ByRef osErr As Integer) As SIVApplication
            Throw New NotImplementedException()
        End Function
    End Module

    Public Delegate Sub MessageEventHandler(MessageNumber As Integer, MessageText As String, MessageType As SWIMAPI.sivMessageType, ByRef MessageResponse As SWIMAPI.sivMessageResponse)

End Namespace
