' Stand-in for Microsoft Outlook, which is not to be had: CreateObject("Outlook.Application")
' makes the Application below. Each mail that is sent or displayed is written, with its
' recipients, subject, importance, attachment names and body, as a text file into the host's
' outbox folder.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Outlook

    <ProgId("Outlook.Application")>
    Public Class Application
        Public Function GetNamespace(Type As String) As [NameSpace]
            Return New [NameSpace]
        End Function

        ''' <summary>A new item; 0 is a mail, the only kind there is here.</summary>
        Public Function CreateItem(ItemType As Integer) As MailItem
            Return New MailItem
        End Function
    End Class

    Public Class [NameSpace]
        Public Function GetDefaultFolder(FolderType As Integer) As MAPIFolder
            Return New MAPIFolder
        End Function
    End Class

    Public Class MAPIFolder
    End Class

    Public Class MailItem
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property Importance As Integer = 1
        Public ReadOnly Property Recipients As New Recipients
        Public ReadOnly Property Attachments As New Attachments

        Public Sub Send()
            Write("Sent")
        End Sub

        Public Sub Display()
            Write("Displayed")
        End Sub

        ''' <summary>Writes the mail as the outbox's next mail-N.txt.</summary>
        Private Sub Write(how As String)
            IO.File.WriteAllText(Solomon.Kernel.Bindings.NewHostFile("outbox", "mail"), how & vbLf & "To: " & String.Join("; ", Recipients.Addresses) & vbLf &
                "Subject: " & Subject & vbLf & "Importance: " & Importance & vbLf & "Attachments: " & String.Join("; ", Attachments.Names) & vbLf & vbLf & Body)
        End Sub
    End Class

    Public Class Recipients
        Friend ReadOnly Addresses As New List(Of String)

        Public Function Add(Name As String) As Recipient
            Addresses.Add(Name)
            Return New Recipient
        End Function
    End Class

    Public Class Recipient
        Public Property Type As Integer = 1
    End Class

    Public Class Attachments
        Friend ReadOnly Names As New List(Of String)

        ''' <summary>Attaches a file, which must be there; the mail names it by its display name or its file name.</summary>
        Public Sub Add(Source As String, Optional Type As Object = Nothing, Optional Position As Object = Nothing, Optional DisplayName As Object = Nothing)
            If Not IO.File.Exists(Source) Then Throw New IO.FileNotFoundException("Cannot find this file.", Source)
            Names.Add(If(DisplayName Is Nothing, IO.Path.GetFileName(Source.Replace("\"c, "/"c)), CStr(DisplayName)))
        End Sub
    End Class

End Namespace
