' Stand-in for the Visual Basic 6 compatibility library, which is not to be had: the members used.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>A string of a fixed length: a value is padded with spaces or cut to it.</summary>
    Public Class FixedLengthString
        Private ReadOnly Length As Integer
        Private Text As String

        Public Sub New(length As Integer)
            Me.Length = length
            Text = New String(" "c, length)
        End Sub

        Public Property Value As String
            Get
                Return Text
            End Get
            Set(v As String)
                Text = If(v, "").PadRight(Length).Substring(0, Length)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
