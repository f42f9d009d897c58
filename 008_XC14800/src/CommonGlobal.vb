' Shared state and helpers for the statement code: the rptformat cursor handle, which
' InitRptFormat must open before any rptformat fetch, plus the statement screen and format
' constants.
Imports Solomon.Kernel

Module CommonGlobal

    Public CSR_RPTFORMAT As Short

    Public Const kSCREENIDFORARSTATEMENTS As String = "08600"
    Public Const kDEFAULTFORMATNAMEFOREMAILSTATEMENTS As String = "ARCOLLECTIONS"

    Public Sub InitRptFormat()

        SqlCursorEx(CSR_RPTFORMAT, 16655, "csr_rptformat", "rptformat", "")
    End Sub

    Public Function DeleteFile(ByVal fullFileName As String, ByRef ErrorMessage As String) As Boolean
        ErrorMessage = String.Empty
        Try
            ' A blank name or a missing file counts as success, so callers can delete
            ' unconditionally.
            If fullFileName <> "" AndAlso System.IO.File.Exists(fullFileName) Then
                System.IO.File.Delete(fullFileName)
            End If
            Return True
        Catch ex As System.Exception
            ErrorMessage = ex.Message
            Return False
        End Try
    End Function
End Module
