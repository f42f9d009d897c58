<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailFailures
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstEmailFailures = New System.Windows.Forms.ListBox()
        Me.cbCopy = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lEmailFailure = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lstEmailFailures
        '
        Me.lstEmailFailures.FormattingEnabled = True
        Me.lstEmailFailures.Location = New System.Drawing.Point(1, 102)
        Me.lstEmailFailures.Name = "lstEmailFailures"
        Me.lstEmailFailures.Size = New System.Drawing.Size(356, 381)
        Me.lstEmailFailures.TabIndex = 0
        '
        'cbCopy
        '
        Me.cbCopy.Location = New System.Drawing.Point(282, 73)
        Me.cbCopy.Name = "cbCopy"
        Me.cbCopy.Size = New System.Drawing.Size(75, 23)
        Me.cbCopy.TabIndex = 1
        Me.cbCopy.Text = "Copy"
        Me.cbCopy.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button2.Location = New System.Drawing.Point(132, 504)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Ok"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lEmailFailure
        '
        Me.lEmailFailure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEmailFailure.Location = New System.Drawing.Point(12, -2)
        Me.lEmailFailure.Name = "lEmailFailure"
        Me.lEmailFailure.Size = New System.Drawing.Size(334, 72)
        Me.lEmailFailure.TabIndex = 3
        Me.lEmailFailure.Text = "The following Customer ID's  did not have an email address and emails could not b" & _
            "e sent."
        Me.lEmailFailure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEmailFailures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 551)
        Me.Controls.Add(Me.lEmailFailure)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cbCopy)
        Me.Controls.Add(Me.lstEmailFailures)
        Me.Name = "frmEmailFailures"
        Me.Text = "Email Failures"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstEmailFailures As System.Windows.Forms.ListBox
    Friend WithEvents cbCopy As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lEmailFailure As System.Windows.Forms.Label
End Class
