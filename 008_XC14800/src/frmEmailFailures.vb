' Lists email failures in lstEmailFailures; Button2 hands the form to VBTools.HideForm and cbCopy
' puts the whole list on the clipboard as text.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Public Class frmEmailFailures

    
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        VBTools.HideForm(Me)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lEmailFailure.Click

    End Sub

    Private Sub frmEmailFailures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each item's ToString is followed by CRLF, so three items give three lines with a trailing
    ''' line break.
    ''' </summary>
    Private Sub cbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCopy.Click
        Dim strClipboard As New System.Text.StringBuilder

        For count As Integer = 0 To lstEmailFailures.Items.Count - 1
            strClipboard.Append(lstEmailFailures.Items(count).ToString)
            strClipboard.Append(vbCrLf)
        Next
        My.Computer.Clipboard.SetText(strClipboard.ToString)
    End Sub
End Class
