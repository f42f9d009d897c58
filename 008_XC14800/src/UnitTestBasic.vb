''' <summary>
''' Declares an empty RunTest routine that does nothing when called.
''' </summary>
Module UnitTestBasic

    Public Sub RunTest()

    End Sub

End Module
