' Stand-in for Microsoft Word's interop types that the screens name.
Namespace Microsoft.Office.Interop.Word

    ''' <summary>A place in a document: text inserted after it lands there.</summary>
    Public Class Range
        Public Overridable Sub InsertAfter(Text As String)
            Throw New NotImplementedException()
        End Sub
    End Class

End Namespace
