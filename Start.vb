Namespace My

    ' Each screen starts through the application framework with its Form1.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.Form1
        End Sub
    End Class

End Namespace
