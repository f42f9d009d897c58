' Holds shared report constants, the report-format cursor handle, and two helpers. One opens that
' cursor. The other deletes a file and reports any failure through ErrorMessage instead of
' throwing.
Option Strict Off

Module CommonGlobal

#Region " Modules "

    Public Const kSCREENIDFORARSTATEMENTS As String = "08600"
    Public Const kDEFAULTFORMATNAMEFOREMAILSTATEMENTS As String = "ARCOLLECTIONS"

#End Region

#Region " Variables "

    Public CSR_RPTFORMAT As Short

#End Region

#Region " Methods "

    Public Sub InitRptFormat()

        VBTools.SqlCursorEx(CSR_RPTFORMAT, 16655, "csr_rptformat", "rptformat", "")
    End Sub

    Public Function DeleteFile(ByVal fullFileName As String, ByRef ErrorMessage As String) As Boolean
        ErrorMessage = String.Empty
        Try

            ' An empty name or a missing file is not an error, and the function still returns
            ' True.
            If fullFileName <> "" Then
                If System.IO.File.Exists(fullFileName) Then
                    System.IO.File.Delete(fullFileName)

                End If
            End If
            Return True

        Catch ex As Exception
            ErrorMessage = ex.Message
            Return False
        End Try

    End Function

#End Region

End Module
