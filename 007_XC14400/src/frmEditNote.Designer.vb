<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEditNote
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel_1 As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtCurrentNote As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEditNote))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel_1 = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtCurrentNote = New System.Windows.Forms.TextBox()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmEditNote
        '
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text = "Edit Note (XC.144.04)"
        Me.ClientSize = New System.Drawing.Size(734, 116)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmEditNote"
        '
        'cmdCancel_1
        '
        Me.cmdCancel_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel_1.Text = "Cancel"
        Me.cmdCancel_1.Size = New System.Drawing.Size(89, 33)
        Me.cmdCancel_1.Location = New System.Drawing.Point(624, 72)
        Me.cmdCancel_1.TabIndex = 2
        Me.cmdCancel_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel_1.CausesValidation = True
        Me.cmdCancel_1.Enabled = True
        Me.cmdCancel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel_1.TabStop = True
        Me.cmdCancel_1.Name = "cmdCancel_1"
        '
        'cmdOK
        '
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "Ok"
        Me.cmdOK.Size = New System.Drawing.Size(89, 33)
        Me.cmdOK.Location = New System.Drawing.Point(528, 72)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        '
        'txtCurrentNote
        '
        Me.txtCurrentNote.AutoSize = False
        Me.txtCurrentNote.Size = New System.Drawing.Size(729, 57)
        Me.txtCurrentNote.Location = New System.Drawing.Point(0, 0)
        Me.txtCurrentNote.Multiline = True
        Me.txtCurrentNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCurrentNote.TabIndex = 0
        Me.txtCurrentNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentNote.AcceptsReturn = True
        Me.txtCurrentNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtCurrentNote.BackColor = System.Drawing.SystemColors.Window
        Me.txtCurrentNote.CausesValidation = True
        Me.txtCurrentNote.Enabled = True
        Me.txtCurrentNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCurrentNote.HideSelection = True
        Me.txtCurrentNote.ReadOnly = False
        Me.txtCurrentNote.MaxLength = 0
        Me.txtCurrentNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCurrentNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCurrentNote.TabStop = True
        Me.txtCurrentNote.Visible = True
        Me.txtCurrentNote.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCurrentNote.Name = "txtCurrentNote"
        Me.Controls.Add(cmdCancel_1)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(txtCurrentNote)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
	Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
#End Region 
End Class
