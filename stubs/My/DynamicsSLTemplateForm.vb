' Stand-in for the host SDK's template piece that every screen holds: it is linked into each
' part, so that it lands in the part's own My namespace.
Namespace My

    Public Class DynamicsSLTemplateForm
        ''' <summary>The screen's levels, as its DSLUpdate lists them.</summary>
        Public Property Application_Levels As String = ""

        ''' <summary>The host translates the screen's captions here; the stand-in keeps them as they are.</summary>
        Public Sub Localize()
        End Sub
    End Class

End Namespace
