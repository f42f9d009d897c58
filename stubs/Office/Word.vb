' Stand-in for Microsoft Word, which is not to be had: CreateObject("Word.Application") makes the
' Application below. A template is a plain-text file whose bookmarks are written {Name}; a new
' document takes its text, inserted values land after their bookmark, and the document is written
' as plain text without the bookmarks: PrintOut into the host's print folder, SaveAs where asked.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Word

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents(Me)
        Public Property ActiveDocument As Document
        Public ReadOnly Property Selection As New Selection

        Public Sub PrintOut()
            ActiveDocument.PrintOut()
        End Sub

        Public Sub Quit()
            ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly App As Application

        Public Sub New(app As Application)
            Me.App = app
        End Sub

        ''' <summary>A new document from the template's text; it becomes the active one.</summary>
        Public Function Add(Optional Template As Object = Nothing, Optional NewTemplate As Object = Nothing, Optional DocumentType As Object = Nothing) As Document
            App.ActiveDocument = New Document(App, CStr(Template), IO.File.ReadAllText(CStr(Template)))
            Return App.ActiveDocument
        End Function
    End Class

    Public Class Document
        Private ReadOnly App As Application
        Private ReadOnly Template As String
        Friend Text As String

        Public Sub New(app As Application, template As String, text As String)
            Me.App = app
            Me.Template = template
            Me.Text = text
        End Sub

        ''' <summary>A bookmark of the document; one it lacks raises Word's error 5941.</summary>
        Public Function Bookmarks(name As String) As Bookmark
            If Text.IndexOf("{" & name & "}", StringComparison.OrdinalIgnoreCase) < 0 Then Throw New COMException("The requested member of the collection does not exist.", &H800A1735)
            Return New Bookmark With {.Range = New Range(Me, name)}
        End Function

        ''' <summary>The document's text as printed: without its bookmarks.</summary>
        Private Function Content() As String
            Return Regex.Replace(Text, "\{\w+\}", "")
        End Function

        ''' <summary>Prints into the host's print folder as the template's name and the first free number.</summary>
        Public Sub PrintOut()
            IO.File.WriteAllText(Solomon.Kernel.Bindings.NewHostFile("print", IO.Path.GetFileNameWithoutExtension(Template.Replace("\"c, "/"c))), Content())
        End Sub

        Public Sub SaveAs(Optional FileName As Object = Nothing)
            IO.File.WriteAllText(CStr(FileName), Content())
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If App.ActiveDocument Is Me Then App.ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Bookmark
        Public Property Range As Range
    End Class

    ''' <summary>The place of a bookmark: text inserted after it follows what was inserted before.</summary>
    Public Class Range
        Private ReadOnly Doc As Document
        Private ReadOnly Name As String
        Private Inserted As Integer

        Public Sub New(doc As Document, name As String)
            Me.Doc = doc
            Me.Name = name
        End Sub

        Public Sub InsertAfter(Text As String)
            Dim at As Integer = Doc.Text.IndexOf("{" & Name & "}", StringComparison.OrdinalIgnoreCase) + Name.Length + 2 + Inserted
            Doc.Text = Doc.Text.Insert(at, Text)
            Inserted += Text.Length
        End Sub
    End Class

    ''' <summary>The insertion point; moving it changes nothing in the text.</summary>
    Public Class Selection
        Public Sub HomeKey(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing)
        End Sub
    End Class

End Namespace
